Partial Class frmSeqInput
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNumClock As System.Windows.Forms.TextBox
    Friend WithEvents rdoFalling As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRising As System.Windows.Forms.RadioButton
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtInputs As System.Windows.Forms.TextBox
    Friend WithEvents btnRandomize As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeqInput))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNumClock = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdoFalling = New System.Windows.Forms.RadioButton
        Me.rdoRising = New System.Windows.Forms.RadioButton
        Me.btnRandomize = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtInputs = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(27, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Number of Clocks:"
        '
        'txtNumClock
        '
        Me.txtNumClock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumClock.Location = New System.Drawing.Point(127, 21)
        Me.txtNumClock.Name = "txtNumClock"
        Me.txtNumClock.Size = New System.Drawing.Size(33, 20)
        Me.txtNumClock.TabIndex = 1
        Me.txtNumClock.Text = "12"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoFalling)
        Me.GroupBox1.Controls.Add(Me.rdoRising)
        Me.GroupBox1.Location = New System.Drawing.Point(220, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(120, 69)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Synchronization"
        '
        'rdoFalling
        '
        Me.rdoFalling.Location = New System.Drawing.Point(13, 42)
        Me.rdoFalling.Name = "rdoFalling"
        Me.rdoFalling.Size = New System.Drawing.Size(87, 20)
        Me.rdoFalling.TabIndex = 1
        Me.rdoFalling.Text = "Falling Edge"
        '
        'rdoRising
        '
        Me.rdoRising.Location = New System.Drawing.Point(13, 19)
        Me.rdoRising.Name = "rdoRising"
        Me.rdoRising.Size = New System.Drawing.Size(87, 28)
        Me.rdoRising.TabIndex = 0
        Me.rdoRising.Text = "Rising Edge"
        '
        'btnRandomize
        '
        Me.btnRandomize.Location = New System.Drawing.Point(367, 14)
        Me.btnRandomize.Name = "btnRandomize"
        Me.btnRandomize.Size = New System.Drawing.Size(140, 35)
        Me.btnRandomize.TabIndex = 4
        Me.btnRandomize.Text = "Randomize Input Sequence"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(367, 55)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(140, 28)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Save"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(27, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Inputs"
        '
        'txtInputs
        '
        Me.txtInputs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInputs.Location = New System.Drawing.Point(73, 49)
        Me.txtInputs.Name = "txtInputs"
        Me.txtInputs.Size = New System.Drawing.Size(100, 20)
        Me.txtInputs.TabIndex = 7
        '
        'frmSeqInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(712, 336)
        Me.Controls.Add(Me.txtInputs)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnRandomize)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtNumClock)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSeqInput"
        Me.Text = "frmSeqInput"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
