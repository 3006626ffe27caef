Partial Public Class frmResume

    Private strTemp, strTemp1, strTemp2 As String
    Private rgxExp As New System.Text.RegularExpressions.Regex(",")
    Private Leng, i, Temp1, Temp2, Temp3, Temp4, Temp5, Temp6 As Integer
    Private TempArray() As String
    Private gap As Integer
    Private DoneFlag As Boolean
    ''' <summary>
    ''' Holds DefMax + 1 entries, since the bound given is the upper index.
    ''' </summary>
    Private tempWhite(DefMax) As String
    Private AcronymExistFlag As Boolean
    Private AcronymCheckedFlag As Boolean
    Private FileName As String
    Private ArrayLength As Integer
    Private DisplayWeights(4, 2) As Short
    Private SelectedWeights As Short

    Public Sub New()
        InitializeComponent()
        ' Shown is wired here rather than with Handles.
        AddHandler Me.Shown, AddressOf frmResume_Shown
    End Sub

End Class
