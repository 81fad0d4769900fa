<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrganiza
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrganiza))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OrganizerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.nrec = New System.Windows.Forms.ToolStripMenuItem()
        Me.mrec = New System.Windows.Forms.ToolStripMenuItem()
        Me.drec = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyOrganizerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnTheWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ts1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.nbtn1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mbtn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.dbtn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.wbtn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.xbtn = New System.Windows.Forms.ToolStripButton()
        Me.cb1 = New System.Windows.Forms.ComboBox()
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.l1 = New System.Windows.Forms.Label()
        Me.l2 = New System.Windows.Forms.Label()
        Me.l3 = New System.Windows.Forms.Label()
        Me.l5 = New System.Windows.Forms.Label()
        Me.l6 = New System.Windows.Forms.Label()
        Me.l7 = New System.Windows.Forms.Label()
        Me.tb1 = New System.Windows.Forms.TextBox()
        Me.tb2 = New System.Windows.Forms.TextBox()
        Me.tb3 = New System.Windows.Forms.MaskedTextBox()
        Me.tb4 = New System.Windows.Forms.MaskedTextBox()
        Me.tb5 = New System.Windows.Forms.TextBox()
        Me.tb6 = New System.Windows.Forms.MaskedTextBox()
        Me.tb8 = New System.Windows.Forms.TextBox()
        Me.bt1 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.op1 = New System.Windows.Forms.OpenFileDialog()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pb1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pb1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrganizerToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(685, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OrganizerToolStripMenuItem
        '
        Me.OrganizerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.nrec, Me.mrec, Me.drec, Me.ExitToolStripMenuItem})
        Me.OrganizerToolStripMenuItem.Name = "OrganizerToolStripMenuItem"
        Me.OrganizerToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.OrganizerToolStripMenuItem.Text = "&Organizador"
        '
        'nrec
        '
        Me.nrec.AutoToolTip = True
        Me.nrec.Name = "nrec"
        Me.nrec.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.nrec.Size = New System.Drawing.Size(168, 22)
        Me.nrec.Text = "&Novo"
        '
        'mrec
        '
        Me.mrec.AutoToolTip = True
        Me.mrec.Name = "mrec"
        Me.mrec.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.mrec.Size = New System.Drawing.Size(168, 22)
        Me.mrec.Text = "&Modificar"
        '
        'drec
        '
        Me.drec.AutoToolTip = True
        Me.drec.Name = "drec"
        Me.drec.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.drec.Size = New System.Drawing.Size(168, 22)
        Me.drec.Text = "&Deletar"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.AutoToolTip = True
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ExitToolStripMenuItem.Text = "S&air"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MyOrganizerToolStripMenuItem, Me.OnTheWebToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.AboutToolStripMenuItem.Text = "&Sobre"
        '
        'MyOrganizerToolStripMenuItem
        '
        Me.MyOrganizerToolStripMenuItem.AutoToolTip = True
        Me.MyOrganizerToolStripMenuItem.Name = "MyOrganizerToolStripMenuItem"
        Me.MyOrganizerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.MyOrganizerToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.MyOrganizerToolStripMenuItem.Text = "Organizador"
        '
        'OnTheWebToolStripMenuItem
        '
        Me.OnTheWebToolStripMenuItem.AutoToolTip = True
        Me.OnTheWebToolStripMenuItem.Name = "OnTheWebToolStripMenuItem"
        Me.OnTheWebToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.OnTheWebToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.OnTheWebToolStripMenuItem.Text = "Na Web"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 438)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(685, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ts1
        '
        Me.ts1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ts1.Name = "ts1"
        Me.ts1.Size = New System.Drawing.Size(95, 17)
        Me.ts1.Text = "Organizador :"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(30, 30)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.nbtn1, Me.ToolStripSeparator1, Me.mbtn, Me.ToolStripSeparator2, Me.dbtn, Me.ToolStripSeparator3, Me.wbtn, Me.ToolStripSeparator4, Me.xbtn})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(685, 37)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'nbtn1
        '
        Me.nbtn1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.nbtn1.Image = My.Resources.Resources._New
        Me.nbtn1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.nbtn1.Name = "nbtn1"
        Me.nbtn1.Size = New System.Drawing.Size(34, 34)
        Me.nbtn1.Text = "ToolStripButton1"
        Me.nbtn1.ToolTipText = "Novo"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 37)
        '
        'mbtn
        '
        Me.mbtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mbtn.Image = CType(resources.GetObject("mbtn.Image"), System.Drawing.Image)
        Me.mbtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mbtn.Name = "mbtn"
        Me.mbtn.Size = New System.Drawing.Size(34, 34)
        Me.mbtn.Text = "ToolStripButton2"
        Me.mbtn.ToolTipText = "Modificar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 37)
        '
        'dbtn
        '
        Me.dbtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.dbtn.Image = CType(resources.GetObject("dbtn.Image"), System.Drawing.Image)
        Me.dbtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dbtn.Name = "dbtn"
        Me.dbtn.Size = New System.Drawing.Size(34, 34)
        Me.dbtn.Text = "ToolStripButton3"
        Me.dbtn.ToolTipText = "Deletar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 37)
        '
        'wbtn
        '
        Me.wbtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.wbtn.Image = CType(resources.GetObject("wbtn.Image"), System.Drawing.Image)
        Me.wbtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.wbtn.Name = "wbtn"
        Me.wbtn.Size = New System.Drawing.Size(34, 34)
        Me.wbtn.Text = "ToolStripButton4"
        Me.wbtn.ToolTipText = "Web"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 37)
        '
        'xbtn
        '
        Me.xbtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.xbtn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xbtn.Image = CType(resources.GetObject("xbtn.Image"), System.Drawing.Image)
        Me.xbtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.xbtn.Name = "xbtn"
        Me.xbtn.Size = New System.Drawing.Size(34, 34)
        Me.xbtn.Text = "ToolStripButton5"
        Me.xbtn.ToolTipText = "Sair"
        '
        'cb1
        '
        Me.cb1.FormattingEnabled = True
        Me.cb1.Location = New System.Drawing.Point(93, 93)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(458, 24)
        Me.cb1.TabIndex = 3
        '
        'gb1
        '
        Me.gb1.BackColor = System.Drawing.Color.White
        Me.gb1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gb1.ForeColor = System.Drawing.Color.Blue
        Me.gb1.Location = New System.Drawing.Point(12, 73)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(645, 57)
        Me.gb1.TabIndex = 4
        Me.gb1.TabStop = False
        Me.gb1.Text = "Registros"
        '
        'l1
        '
        Me.l1.AutoSize = True
        Me.l1.Location = New System.Drawing.Point(9, 159)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(59, 16)
        Me.l1.TabIndex = 6
        Me.l1.Text = "Nome :"
        '
        'l2
        '
        Me.l2.AutoSize = True
        Me.l2.Location = New System.Drawing.Point(9, 185)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(85, 16)
        Me.l2.TabIndex = 7
        Me.l2.Text = "Endereço :"
        '
        'l3
        '
        Me.l3.AutoSize = True
        Me.l3.Location = New System.Drawing.Point(9, 255)
        Me.l3.Name = "l3"
        Me.l3.Size = New System.Drawing.Size(79, 16)
        Me.l3.TabIndex = 8
        Me.l3.Text = "Telefone :"
        '
        'l5
        '
        Me.l5.AutoSize = True
        Me.l5.Location = New System.Drawing.Point(9, 290)
        Me.l5.Name = "l5"
        Me.l5.Size = New System.Drawing.Size(68, 16)
        Me.l5.TabIndex = 9
        Me.l5.Text = "Celular :"
        '
        'l6
        '
        Me.l6.AutoSize = True
        Me.l6.Location = New System.Drawing.Point(9, 347)
        Me.l6.Name = "l6"
        Me.l6.Size = New System.Drawing.Size(103, 16)
        Me.l6.TabIndex = 10
        Me.l6.Text = "Nascimento :"
        '
        'l7
        '
        Me.l7.AutoSize = True
        Me.l7.Location = New System.Drawing.Point(9, 322)
        Me.l7.Name = "l7"
        Me.l7.Size = New System.Drawing.Size(70, 16)
        Me.l7.TabIndex = 11
        Me.l7.Text = "e - Mail :"
        '
        'tb1
        '
        Me.tb1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tb1.ForeColor = System.Drawing.Color.Blue
        Me.tb1.Location = New System.Drawing.Point(133, 152)
        Me.tb1.Name = "tb1"
        Me.tb1.Size = New System.Drawing.Size(284, 23)
        Me.tb1.TabIndex = 12
        '
        'tb2
        '
        Me.tb2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tb2.ForeColor = System.Drawing.Color.Blue
        Me.tb2.Location = New System.Drawing.Point(133, 182)
        Me.tb2.Multiline = True
        Me.tb2.Name = "tb2"
        Me.tb2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tb2.Size = New System.Drawing.Size(284, 67)
        Me.tb2.TabIndex = 13
        '
        'tb3
        '
        Me.tb3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tb3.BeepOnError = True
        Me.tb3.ForeColor = System.Drawing.Color.Blue
        Me.tb3.Location = New System.Drawing.Point(133, 255)
        Me.tb3.Mask = "000000000000"
        Me.tb3.Name = "tb3"
        Me.tb3.RejectInputOnFirstFailure = True
        Me.tb3.Size = New System.Drawing.Size(284, 23)
        Me.tb3.TabIndex = 14
        '
        'tb4
        '
        Me.tb4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tb4.BeepOnError = True
        Me.tb4.ForeColor = System.Drawing.Color.Blue
        Me.tb4.Location = New System.Drawing.Point(133, 283)
        Me.tb4.Mask = "0000000000"
        Me.tb4.Name = "tb4"
        Me.tb4.RejectInputOnFirstFailure = True
        Me.tb4.Size = New System.Drawing.Size(284, 23)
        Me.tb4.TabIndex = 15
        '
        'tb5
        '
        Me.tb5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tb5.ForeColor = System.Drawing.Color.Blue
        Me.tb5.Location = New System.Drawing.Point(133, 315)
        Me.tb5.Name = "tb5"
        Me.tb5.Size = New System.Drawing.Size(284, 23)
        Me.tb5.TabIndex = 16
        '
        'tb6
        '
        Me.tb6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tb6.BeepOnError = True
        Me.tb6.ForeColor = System.Drawing.Color.Blue
        Me.tb6.Location = New System.Drawing.Point(133, 344)
        Me.tb6.Mask = "00/00/0000"
        Me.tb6.Name = "tb6"
        Me.tb6.RejectInputOnFirstFailure = True
        Me.tb6.Size = New System.Drawing.Size(284, 23)
        Me.tb6.TabIndex = 17
        Me.tb6.ValidatingType = GetType(Date)
        '
        'tb8
        '
        Me.tb8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tb8.ForeColor = System.Drawing.Color.Blue
        Me.tb8.Location = New System.Drawing.Point(457, 402)
        Me.tb8.Name = "tb8"
        Me.tb8.Size = New System.Drawing.Size(187, 23)
        Me.tb8.TabIndex = 19
        Me.tb8.Visible = False
        '
        'bt1
        '
        Me.bt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.bt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt1.Location = New System.Drawing.Point(457, 334)
        Me.bt1.Name = "bt1"
        Me.bt1.Size = New System.Drawing.Size(187, 28)
        Me.bt1.TabIndex = 20
        Me.bt1.Text = "Procurar..."
        Me.bt1.UseVisualStyleBackColor = False
        '
        'btn3
        '
        Me.btn3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn3.Location = New System.Drawing.Point(284, 386)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(133, 28)
        Me.btn3.TabIndex = 21
        Me.btn3.Text = "Cancelar"
        Me.btn3.UseVisualStyleBackColor = False
        '
        'btn2
        '
        Me.btn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn2.Location = New System.Drawing.Point(133, 386)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(122, 28)
        Me.btn2.TabIndex = 22
        Me.btn2.Text = "Salvar"
        Me.btn2.UseVisualStyleBackColor = False
        '
        'btn4
        '
        Me.btn4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn4.Location = New System.Drawing.Point(457, 368)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(187, 28)
        Me.btn4.TabIndex = 23
        Me.btn4.Text = "Remover"
        Me.btn4.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pb1)
        Me.GroupBox1.Location = New System.Drawing.Point(444, 136)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(213, 192)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Foto"
        '
        'pb1
        '
        Me.pb1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pb1.InitialImage = Nothing
        Me.pb1.Location = New System.Drawing.Point(25, 16)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(164, 165)
        Me.pb1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb1.TabIndex = 5
        Me.pb1.TabStop = False
        '
        'frmOrganiza
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(685, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.bt1)
        Me.Controls.Add(Me.tb8)
        Me.Controls.Add(Me.tb6)
        Me.Controls.Add(Me.tb5)
        Me.Controls.Add(Me.tb4)
        Me.Controls.Add(Me.tb3)
        Me.Controls.Add(Me.tb2)
        Me.Controls.Add(Me.tb1)
        Me.Controls.Add(Me.l7)
        Me.Controls.Add(Me.l6)
        Me.Controls.Add(Me.l5)
        Me.Controls.Add(Me.l3)
        Me.Controls.Add(Me.l2)
        Me.Controls.Add(Me.l1)
        Me.Controls.Add(Me.cb1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.gb1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Sienna
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmOrganiza"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Organizador"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.pb1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OrganizerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nrec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mrec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents drec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyOrganizerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnTheWebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ts1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents nbtn1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mbtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dbtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents wbtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents xbtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents cb1 As System.Windows.Forms.ComboBox
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents pb1 As System.Windows.Forms.PictureBox
    Friend WithEvents l1 As System.Windows.Forms.Label
    Friend WithEvents l2 As System.Windows.Forms.Label
    Friend WithEvents l3 As System.Windows.Forms.Label
    Friend WithEvents l5 As System.Windows.Forms.Label
    Friend WithEvents l6 As System.Windows.Forms.Label
    Friend WithEvents l7 As System.Windows.Forms.Label
    Friend WithEvents tb1 As System.Windows.Forms.TextBox
    Friend WithEvents tb2 As System.Windows.Forms.TextBox
    Friend WithEvents tb3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tb4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tb5 As System.Windows.Forms.TextBox
    Friend WithEvents tb6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tb8 As System.Windows.Forms.TextBox
    Friend WithEvents bt1 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents op1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

End Class
