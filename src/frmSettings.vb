' Designer-marked partial declaration of a settings form that holds the fields for its controls
' and the working variables that the form's methods share. The controls are Friend WithEvents, so
' handlers declared with Handles clauses stay attached when a field is reassigned.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The button groups share name prefixes, and some groups have only a help button.
    ''' </summary>
    Friend WithEvents btnDBhelp As System.Windows.Forms.Button
    Friend WithEvents btnDBapply As System.Windows.Forms.Button
    Friend WithEvents btnDBcancel As System.Windows.Forms.Button
    Friend WithEvents btnDBok As System.Windows.Forms.Button
    Friend WithEvents btnWLhelp As System.Windows.Forms.Button
    Friend WithEvents btnBLhelp As System.Windows.Forms.Button
    Friend WithEvents btnPLhelp As System.Windows.Forms.Button
    Friend WithEvents btnWShelp As System.Windows.Forms.Button
    Friend WithEvents btnWSok As System.Windows.Forms.Button
    Friend WithEvents btnWScancel As System.Windows.Forms.Button
    Friend WithEvents btnWSapply As System.Windows.Forms.Button
    Friend WithEvents DataGridViewImageColumn4 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewImageColumn5 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewImageColumn6 As System.Windows.Forms.DataGridViewImageColumn
    ''' <summary>
    ''' This tab page holds the two-monitor checkbox with its own ok, cancel and apply buttons but
    ''' no help button.
    ''' </summary>
    Friend WithEvents Misc As System.Windows.Forms.TabPage
    Friend WithEvents boxTwoMonitors As System.Windows.Forms.CheckBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents btnMapply As System.Windows.Forms.Button
    Friend WithEvents btnMcancel As System.Windows.Forms.Button
    Friend WithEvents btnMok As System.Windows.Forms.Button
    Friend WithEvents AddRem As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Acronym As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' A class-level Dim is Private, so these values persist across calls within one form instance.
    ''' </summary>
    Dim Loading As Boolean
    Dim TempString As String
    Dim strTemp As String
    Dim strTemp1 As String
    Dim strTemp2 As String
    Dim strTemp3 As String
    Dim AstrTemp As String
    Dim AstrTemp1 As String
    Dim AstrTemp2 As String
    ''' <summary>
    ''' Int16 holds only -32768 to 32767.
    ''' </summary>
    Dim ATemp1 As Int16
    ''' <summary>
    ''' Both arrays are Nothing until they are assigned.
    ''' </summary>
    Dim TempArray() As String
    Dim TempArray1() As String
    Dim TableRow As Integer
    Dim WhiteNum As Integer
    Dim ProjNum As Integer
    Dim ProjName As String
    Dim OldProjName As String
    Dim FileName As String
    Dim strTemp4 As String
    Dim messageToDisplay As String
    Dim newBuiltIn As Boolean
End Class
