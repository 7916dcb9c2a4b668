' A Windows Forms main window whose constructor builds its controls through InitializeComponent,
' and whose Dispose releases the designer component container before handing off to the base form.
' Its fields hold the menu items, separators, grid columns, update timer, and the labels and text
' boxes that show the current realm and patch. Win32 shell and window declarations and a few
' command constants let the form open files or URLs in their associated programs and reposition
' its window. Two private flags track form state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents field below stays Nothing until
    ''' it has created and wired the controls.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only when called through the public Dispose, not from the finalizer,
        ' so managed components are released only on that path; components can be Nothing when no
        ' container was ever created.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own handle and resources are freed even
        ' when the container was not.
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these items' events; these menu
    ''' fields are Public, so code outside the form can reach them.
    ''' </summary>
    Public WithEvents fleRestore As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents fleSep1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents fleInstall As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents fleSep2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents fleEmptyList As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents fleSep3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents fleExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents topXtreme As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents topGS100 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents topWT100 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents topWPS As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents topSep1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents topGS200 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents topTopList As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents topSep2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Friend fields are reachable only within this assembly, unlike the Public menu fields above.
    ''' </summary>
    Friend WithEvents WoWPopularToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' These are the columns of the server grid, holding name, path, website, patch, rating and
    ''' notes values.
    ''' </summary>
    Friend WithEvents ServerNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServerPathDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServerWebsiteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServerPatch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServerRating As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServerNotes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cxtPatches As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPatchMirrors As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents p4x As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents p3x As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents p403a As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents p403 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents p401 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents p335a As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents p335 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents p333a As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents p333 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents p332 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents p330a As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents p330 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cxtPatchMirrors As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrUpdate As Timer
    Friend WithEvents lblCurrentRealm As Label
    Friend WithEvents lblPatch As Label
    Friend WithEvents txtCurrentPatch As TextBox
    Friend WithEvents txtCurrentRealm As TextBox

    ''' <summary>
    ''' The A aliases use ANSI string marshalling; FindExecutable writes its result into lpResult,
    ''' so the caller must pass a string already padded to buffer length.
    ''' </summary>
    Private Declare Function FindExecutable Lib "shell32.dll" Alias "FindExecutableA" (ByVal lpFile As String, ByVal lpDirectory As String, ByVal lpResult As String) As Integer
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Private Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    ''' <summary>
    ''' These are standard ShowWindow values for ShellExecute's nShowCmd: 5 shows the window as it
    ''' is, and 1 activates and restores it.
    ''' </summary>
    Private Const SW_SHOW As Short = 5
    Private Const SW_SHOWNORMAL As Short = 1
    ''' <summary>
    ''' These are HTML Help command codes for displaying a topic, jumping to a context id, and
    ''' closing all help windows.
    ''' </summary>
    Private Const HH_DISPLAY_TOPIC As Integer = &H0
    Private Const HH_HELP_CONTEXT As Integer = &HF
    Private Const HH_CLOSE_ALL As Integer = &H12
    ''' <summary>
    ''' Both flags start False until code in the form sets them.
    ''' </summary>
    Private blnLoaded As Boolean
    Private blnUpdatesButton As Boolean
End Class
