<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlayList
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
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents add As System.Windows.Forms.PictureBox
    Friend WithEvents del As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents minButton As System.Windows.Forms.PictureBox
    Friend WithEvents clearButton As System.Windows.Forms.Button
    Friend WithEvents maxButton As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents closeButton As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PlayList))
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.add = New System.Windows.Forms.PictureBox
        Me.del = New System.Windows.Forms.PictureBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.minButton = New System.Windows.Forms.PictureBox
        Me.closeButton = New System.Windows.Forms.PictureBox
        Me.clearButton = New System.Windows.Forms.Button
        Me.maxButton = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.add, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.del, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.minButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.closeButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.maxButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.AllowDrop = True
        Me.ListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!)
        Me.ListBox1.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.ListBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Location = New System.Drawing.Point(0, 59)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(336, 240)
        Me.ListBox1.TabIndex = 0
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Location = New System.Drawing.Point(315, 374)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(9, 20)
        Me.PictureBox3.TabIndex = 39
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'add
        '
        Me.add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.add.BackColor = System.Drawing.Color.Transparent
        Me.add.Location = New System.Drawing.Point(102, 320)
        Me.add.Name = "add"
        Me.add.Size = New System.Drawing.Size(53, 60)
        Me.add.TabIndex = 40
        Me.add.TabStop = False
        '
        'del
        '
        Me.del.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.del.BackColor = System.Drawing.Color.Transparent
        Me.del.Location = New System.Drawing.Point(193, 320)
        Me.del.Name = "del"
        Me.del.Size = New System.Drawing.Size(58, 60)
        Me.del.TabIndex = 41
        Me.del.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'minButton
        '
        Me.minButton.Location = New System.Drawing.Point(443, 85)
        Me.minButton.Name = "minButton"
        Me.minButton.Size = New System.Drawing.Size(13, 13)
        Me.minButton.TabIndex = 45
        Me.minButton.TabStop = False
        Me.minButton.Visible = False
        '
        'closeButton
        '
        Me.closeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.closeButton.Location = New System.Drawing.Point(-141, 0)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(13, 13)
        Me.closeButton.TabIndex = 44
        Me.closeButton.TabStop = False
        Me.closeButton.Visible = False
        '
        'clearButton
        '
        Me.clearButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clearButton.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearButton.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.clearButton.Location = New System.Drawing.Point(372, 369)
        Me.clearButton.Name = "clearButton"
        Me.clearButton.Size = New System.Drawing.Size(0, 23)
        Me.clearButton.TabIndex = 46
        Me.clearButton.Text = "Clear All"
        Me.clearButton.UseVisualStyleBackColor = True
        Me.clearButton.Visible = False
        '
        'maxButton
        '
        Me.maxButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.maxButton.Location = New System.Drawing.Point(296, 119)
        Me.maxButton.Name = "maxButton"
        Me.maxButton.Size = New System.Drawing.Size(13, 13)
        Me.maxButton.TabIndex = 47
        Me.maxButton.TabStop = False
        Me.maxButton.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(161, 349)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 31)
        Me.Label3.TabIndex = 48
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PlayList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.BackgroundImage = My.Resources.Resources.playlist1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(336, 404)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.maxButton)
        Me.Controls.Add(Me.clearButton)
        Me.Controls.Add(Me.minButton)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.del)
        Me.Controls.Add(Me.add)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.ListBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PlayList"
        Me.TransparencyKey = System.Drawing.Color.Black
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.add, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.del, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.minButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.closeButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.maxButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
End Class
