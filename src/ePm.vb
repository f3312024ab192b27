' Declares a Windows Forms window that holds its controls as WithEvents fields, so that event
' handlers declared with Handles clauses bind to them automatically. The controls are split
' containers, data grids, tool strips, context menus, radio buttons, labels and text boxes. The
' constructor runs InitializeComponent, which must come first because every control field stays
' Nothing until that call creates and lays out the controls. A DataTable field is created along
' with each form instance. Dispose releases the designer's component container before the base
' form tears down its own controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ePm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different control to one of them detaches
    ''' its Handles-bound handlers from the old control and attaches them to the new one. Setting a
    ''' field to Nothing leaves those handlers unattached.
    ''' </summary>
    Friend WithEvents SRContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SRAdd2NPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IMLContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents iLAdd2NPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents iPDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    Friend WithEvents NPDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents RichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents NPToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NPToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents EToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NPRFPToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearPlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HowDoIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoResultsLabel As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GoButton As System.Windows.Forms.Button
    Friend WithEvents GRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ALRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ARRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SLTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SplitContainer8 As System.Windows.Forms.SplitContainer
    Friend WithEvents LibraryDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents iLToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ILToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents iLAdd2PToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SRToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents AddTPToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ClearToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents AllRadio As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label

    ''' <summary>
    ''' Field initializers run before the constructor body, so this table already exists when
    ''' InitializeComponent is called. It starts with no columns and no rows, and each form instance
    ''' gets its own table.
    ''' </summary>
    Dim ptable As New System.Data.DataTable

    ''' <summary>
    ''' Any code that touches a control must run after InitializeComponent returns; before that, the
    ''' WithEvents fields are still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False, the call comes from the finalizer, so other managed objects
            ' are left alone. The container can be Nothing when the designer never created one,
            ' which is why it is checked before use.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last so the base form releases its child controls and window handle only after
            ' the designer container is cleaned up.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
