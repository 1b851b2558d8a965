Partial Class frmMain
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
    Friend WithEvents butGenerate As System.Windows.Forms.Button
    Friend WithEvents lstNIP As System.Windows.Forms.ListBox
    Friend WithEvents stbMain As System.Windows.Forms.StatusBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboUS As System.Windows.Forms.ComboBox
    Friend WithEvents grpCheck As System.Windows.Forms.GroupBox
    Friend WithEvents txtNIP As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnCheck As System.Windows.Forms.Button
    Friend WithEvents lblNIP As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.butGenerate = New System.Windows.Forms.Button()
        Me.lstNIP = New System.Windows.Forms.ListBox()
        Me.stbMain = New System.Windows.Forms.StatusBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboUS = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.numCount = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpCheck = New System.Windows.Forms.GroupBox()
        Me.lblNIP = New System.Windows.Forms.Label()
        Me.btnCheck = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNIP = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCheck.SuspendLayout()
        Me.SuspendLayout()
        '
        'butGenerate
        '
        Me.butGenerate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butGenerate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butGenerate.Location = New System.Drawing.Point(8, 140)
        Me.butGenerate.Name = "butGenerate"
        Me.butGenerate.Size = New System.Drawing.Size(248, 24)
        Me.butGenerate.TabIndex = 34
        Me.butGenerate.Text = "Generuj numery!"
        '
        'lstNIP
        '
        Me.lstNIP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstNIP.Location = New System.Drawing.Point(8, 172)
        Me.lstNIP.Name = "lstNIP"
        Me.lstNIP.Size = New System.Drawing.Size(248, 160)
        Me.lstNIP.TabIndex = 35
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 442)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(266, 22)
        Me.stbMain.TabIndex = 33
        Me.stbMain.Text = "Gotowy"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cboUS)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.numCount)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 104)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ustawienia"
        '
        'cboUS
        '
        Me.cboUS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUS.Location = New System.Drawing.Point(8, 40)
        Me.cboUS.MaxDropDownItems = 20
        Me.cboUS.Name = "cboUS"
        Me.cboUS.Size = New System.Drawing.Size(232, 21)
        Me.cboUS.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Ilość numerów"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Urząd skarbowy"
        '
        'numCount
        '
        Me.numCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numCount.Location = New System.Drawing.Point(112, 72)
        Me.numCount.Name = "numCount"
        Me.numCount.Size = New System.Drawing.Size(128, 20)
        Me.numCount.TabIndex = 3
        Me.numCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numCount.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 23)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Generator numerów NIP"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grpCheck
        '
        Me.grpCheck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpCheck.Controls.Add(Me.lblNIP)
        Me.grpCheck.Controls.Add(Me.btnCheck)
        Me.grpCheck.Controls.Add(Me.Label4)
        Me.grpCheck.Controls.Add(Me.txtNIP)
        Me.grpCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCheck.Location = New System.Drawing.Point(8, 344)
        Me.grpCheck.Name = "grpCheck"
        Me.grpCheck.Size = New System.Drawing.Size(248, 88)
        Me.grpCheck.TabIndex = 36
        Me.grpCheck.TabStop = False
        Me.grpCheck.Text = "Weryfikij NIP"
        '
        'lblNIP
        '
        Me.lblNIP.Location = New System.Drawing.Point(8, 48)
        Me.lblNIP.Name = "lblNIP"
        Me.lblNIP.Size = New System.Drawing.Size(232, 32)
        Me.lblNIP.TabIndex = 3
        Me.lblNIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCheck
        '
        Me.btnCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCheck.Location = New System.Drawing.Point(176, 16)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(64, 20)
        Me.btnCheck.TabIndex = 2
        Me.btnCheck.Text = "Sprawdź"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Numer NIP"
        '
        'txtNIP
        '
        Me.txtNIP.Location = New System.Drawing.Point(80, 16)
        Me.txtNIP.Name = "txtNIP"
        Me.txtNIP.Size = New System.Drawing.Size(88, 20)
        Me.txtNIP.TabIndex = 0
        Me.txtNIP.Text = ""
        '
        'frmMain
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(266, 464)
        Me.Controls.Add(Me.grpCheck)
        Me.Controls.Add(Me.butGenerate)
        Me.Controls.Add(Me.lstNIP)
        Me.Controls.Add(Me.stbMain)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "Generator NIP"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.numCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCheck.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
