' Declares a Windows Forms window's controls and per-form state, plus a constructor that builds
' the controls and a Dispose override that releases them. Controls are declared WithEvents so
' handlers can bind to them through Handles clauses.
Imports System
Imports Microsoft.Office.Interop
Imports System.Windows.Forms
Imports System.Resources
Imports System.Text.RegularExpressions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmResults
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Image columns show pictures rather than editable text, and the check box column gives each
    ''' row a toggle.
    ''' </summary>
    Friend WithEvents AddRem As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Acronym As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DefNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DefCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Definition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Source As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sel As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Addtodb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Addtoproj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Find As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents SearchWeb As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ShareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LikeUsOnFacebookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FollowUsOnFacebookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FollowUsOnTwitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FollowUsOnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TellAFriendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' These class-level Dim fields are private to the form and start at zero, False or Nothing
    ''' until assigned.
    ''' </summary>
    Dim AcronymPart As Double
    Dim DefinitionPart As Double
    Dim SourcePart As Double
    Dim AddtodbPart As Double
    Dim AddtoprojPart As Double
    Dim vsbWidth As Short 'Vertical Scroll Bar Width
    Dim minimized As Boolean = False
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' The pattern has no regex metacharacters, so it matches each literal run of three percent
    ''' signs.
    ''' </summary>
    Dim rgxExp As New Regex("%%%")
    Dim strTemp2 As String
    ''' <summary>
    ''' As field initializers, these menu items and the separator exist before the constructor calls
    ''' InitializeComponent.
    ''' </summary>
    Dim WithEvents MRU0 As New ToolStripMenuItem
    Dim WithEvents MRU1 As New ToolStripMenuItem
    Dim WithEvents MRU2 As New ToolStripMenuItem
    Dim WithEvents MRU3 As New ToolStripMenuItem
    Dim separator As New ToolStripSeparator
    Dim testVar As String

    ''' <summary>
    ''' InitializeComponent must run first so every designer-declared control exists before other
    ''' code touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on an explicit Dispose call, not during
        ' finalization; the base form always disposes afterwards.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
