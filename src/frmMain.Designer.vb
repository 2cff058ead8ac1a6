<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnSeqInput As System.Windows.Forms.MenuItem
    Friend WithEvents mnInputTable As System.Windows.Forms.MenuItem
    Friend WithEvents mnExit As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtInputs As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnSeqInput = New System.Windows.Forms.MenuItem
        Me.mnInputTable = New System.Windows.Forms.MenuItem
        Me.mnExit = New System.Windows.Forms.MenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtInputs = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnSeqInput, Me.mnInputTable, Me.mnExit})
        Me.MenuItem1.Text = "File"
        '
        'mnSeqInput
        '
        Me.mnSeqInput.Index = 0
        Me.mnSeqInput.Text = "Input Sequence..."
        '
        'mnInputTable
        '
        Me.mnInputTable.Index = 1
        Me.mnInputTable.Text = "Input Table..."
        '
        'mnExit
        '
        Me.mnExit.Index = 2
        Me.mnExit.Text = "Exit"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(27, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 20)
        Me.Label1.Text = "Inputs:"
        '
        'txtInputs
        '
        Me.txtInputs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInputs.Location = New System.Drawing.Point(73, 21)
        Me.txtInputs.Name = "txtInputs"
        Me.txtInputs.Size = New System.Drawing.Size(200, 20)
        Me.txtInputs.TabIndex = 0
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(320, 80)
        Me.Controls.Add(Me.txtInputs)
        Me.Controls.Add(Me.Label1)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMain"
        Me.Text = "LogiScan"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
