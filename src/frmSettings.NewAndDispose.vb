Option Explicit On 

Imports System.Security.Cryptography
Imports System.Text.RegularExpressions

Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Neither pattern has regex metacharacters, so each matches its literal text.
    ''' </summary>
    Dim rgxExp As New Regex("%%%"), rgxExp1 As New Regex(",")

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skipped during finalization, or when no components were created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
