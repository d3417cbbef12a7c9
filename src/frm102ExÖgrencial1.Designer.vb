<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm102ExÖgrencial1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm102ExÖgrencial1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Btniptal = New System.Windows.Forms.Button()
        Me.BtnDataAktar = New System.Windows.Forms.Button()
        Me.BtnGöster = New System.Windows.Forms.Button()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.BtnExAc = New System.Windows.Forms.Button()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GBox = New System.Windows.Forms.GroupBox()
        Me.RBtnPedagoji = New System.Windows.Forms.RadioButton()
        Me.RBtnUstalık = New System.Windows.Forms.RadioButton()
        Me.RBtnKalfalık = New System.Windows.Forms.RadioButton()
        Me.CboxAynıDers = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.BtnAciklama = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GridÖgrenci = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.CircleBar1 = New lorvabex.CircleBar()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GBox.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GridÖgrenci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(446, 652)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Btniptal)
        Me.GroupBox3.Controls.Add(Me.BtnDataAktar)
        Me.GroupBox3.Controls.Add(Me.BtnGöster)
        Me.GroupBox3.Controls.Add(Me.Text2)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.List1)
        Me.GroupBox3.Controls.Add(Me.BtnExAc)
        Me.GroupBox3.Controls.Add(Me.Text1)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(2, 428)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(442, 222)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Excel dosyasının bulunduğu yolu belirle"
        '
        'Btniptal
        '
        Me.Btniptal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btniptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btniptal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Btniptal.Location = New System.Drawing.Point(302, 173)
        Me.Btniptal.Margin = New System.Windows.Forms.Padding(2)
        Me.Btniptal.Name = "Btniptal"
        Me.Btniptal.Size = New System.Drawing.Size(136, 41)
        Me.Btniptal.TabIndex = 8
        Me.Btniptal.Text = "KAPAT"
        Me.Btniptal.UseVisualStyleBackColor = True
        '
        'BtnDataAktar
        '
        Me.BtnDataAktar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDataAktar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnDataAktar.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnDataAktar.Location = New System.Drawing.Point(136, 173)
        Me.BtnDataAktar.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnDataAktar.Name = "BtnDataAktar"
        Me.BtnDataAktar.Size = New System.Drawing.Size(162, 41)
        Me.BtnDataAktar.TabIndex = 7
        Me.BtnDataAktar.Text = "DATAYA AKTAR"
        Me.BtnDataAktar.UseVisualStyleBackColor = True
        '
        'BtnGöster
        '
        Me.BtnGöster.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnGöster.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnGöster.Location = New System.Drawing.Point(9, 173)
        Me.BtnGöster.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnGöster.Name = "BtnGöster"
        Me.BtnGöster.Size = New System.Drawing.Size(121, 41)
        Me.BtnGöster.TabIndex = 6
        Me.BtnGöster.Text = "GÖSTER"
        Me.BtnGöster.UseVisualStyleBackColor = True
        '
        'Text2
        '
        Me.Text2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Text2.Location = New System.Drawing.Point(323, 162)
        Me.Text2.Margin = New System.Windows.Forms.Padding(2)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(116, 19)
        Me.Text2.TabIndex = 5
        Me.Text2.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 69)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(172, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Excell dosyasındaki sayfayı seçiniz."
        '
        'List1
        '
        Me.List1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.List1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(9, 84)
        Me.List1.Margin = New System.Windows.Forms.Padding(2)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(430, 82)
        Me.List1.TabIndex = 3
        '
        'BtnExAc
        '
        Me.BtnExAc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExAc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnExAc.Location = New System.Drawing.Point(362, 23)
        Me.BtnExAc.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnExAc.Name = "BtnExAc"
        Me.BtnExAc.Size = New System.Drawing.Size(73, 43)
        Me.BtnExAc.TabIndex = 2
        Me.BtnExAc.Text = "AÇ ..."
        Me.BtnExAc.UseVisualStyleBackColor = True
        '
        'Text1
        '
        Me.Text1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Text1.Location = New System.Drawing.Point(9, 38)
        Me.Text1.Margin = New System.Windows.Forms.Padding(2)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(349, 19)
        Me.Text1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 23)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Excel Dosyasının Yolu :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GBox)
        Me.GroupBox2.Controls.Add(Me.CboxAynıDers)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.BtnAciklama)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(2, 111)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(442, 317)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Excel Şablonu Seç"
        '
        'GBox
        '
        Me.GBox.Controls.Add(Me.RBtnPedagoji)
        Me.GBox.Controls.Add(Me.RBtnUstalık)
        Me.GBox.Controls.Add(Me.RBtnKalfalık)
        Me.GBox.Enabled = False
        Me.GBox.Location = New System.Drawing.Point(7, 107)
        Me.GBox.Name = "GBox"
        Me.GBox.Size = New System.Drawing.Size(373, 38)
        Me.GBox.TabIndex = 10
        Me.GBox.TabStop = False
        '
        'RBtnPedagoji
        '
        Me.RBtnPedagoji.AutoSize = True
        Me.RBtnPedagoji.Location = New System.Drawing.Point(212, 13)
        Me.RBtnPedagoji.Name = "RBtnPedagoji"
        Me.RBtnPedagoji.Size = New System.Drawing.Size(102, 17)
        Me.RBtnPedagoji.TabIndex = 0
        Me.RBtnPedagoji.Text = "İŞ PEDAGOJİ"
        Me.RBtnPedagoji.UseVisualStyleBackColor = True
        '
        'RBtnUstalık
        '
        Me.RBtnUstalık.AutoSize = True
        Me.RBtnUstalık.Location = New System.Drawing.Point(129, 13)
        Me.RBtnUstalık.Name = "RBtnUstalık"
        Me.RBtnUstalık.Size = New System.Drawing.Size(77, 17)
        Me.RBtnUstalık.TabIndex = 0
        Me.RBtnUstalık.Text = "USTALIK"
        Me.RBtnUstalık.UseVisualStyleBackColor = True
        '
        'RBtnKalfalık
        '
        Me.RBtnKalfalık.AutoSize = True
        Me.RBtnKalfalık.Checked = True
        Me.RBtnKalfalık.Location = New System.Drawing.Point(41, 13)
        Me.RBtnKalfalık.Name = "RBtnKalfalık"
        Me.RBtnKalfalık.Size = New System.Drawing.Size(82, 17)
        Me.RBtnKalfalık.TabIndex = 0
        Me.RBtnKalfalık.TabStop = True
        Me.RBtnKalfalık.Text = "KALFALIK"
        Me.RBtnKalfalık.UseVisualStyleBackColor = True
        '
        'CboxAynıDers
        '
        Me.CboxAynıDers.AutoSize = True
        Me.CboxAynıDers.Checked = True
        Me.CboxAynıDers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CboxAynıDers.Enabled = False
        Me.CboxAynıDers.Location = New System.Drawing.Point(47, 204)
        Me.CboxAynıDers.Name = "CboxAynıDers"
        Me.CboxAynıDers.Size = New System.Drawing.Size(226, 17)
        Me.CboxAynıDers.TabIndex = 8
        Me.CboxAynıDers.Text = "Aynı derslerin dallarını dikkate alma"
        Me.CboxAynıDers.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(2, 169)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(434, 32)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "(e-mesem ""Sorumluluk Sınavı / Öğrenci Ders Listesi"" bölümünden indirilen excel dos" &
    "yasında HİÇBİR DEĞİŞİKLİK YAPMADAN programa çekin.)"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RadioButton4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton4.Location = New System.Drawing.Point(19, 150)
        Me.RadioButton4.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(311, 17)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.Text = "e-MESEM ORJİNAL EXCEL DOSYASI (Sorumluluk)"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'BtnAciklama
        '
        Me.BtnAciklama.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAciklama.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnAciklama.Location = New System.Drawing.Point(48, 279)
        Me.BtnAciklama.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnAciklama.Name = "BtnAciklama"
        Me.BtnAciklama.Size = New System.Drawing.Size(337, 27)
        Me.BtnAciklama.TabIndex = 4
        Me.BtnAciklama.Text = "AÇIKLAMALARI GÖSTER"
        Me.BtnAciklama.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 245)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(431, 32)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "(e-okul dan indirilen excel dosyasında DÜZENLEME YAPARAK sıralanmış öğrenci liste" &
    "si için bu seçeneği seçin.)"
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(2, 81)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(434, 32)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "(e-mesem Beceri Sınavları Aday listesi bölümünden indirilen excel dosyasında HİÇB" &
    "İR DEĞİŞİKLİK YAPMADAN programa çekin.)"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 44)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(434, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "(e-okul dan indirilen excel dosyasında HİÇBİR DEĞİŞİKLİK YAPMADAN programa çekin" &
    ".)"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RadioButton3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton3.Location = New System.Drawing.Point(19, 62)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(367, 17)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.Text = "e-MESEM EXCEL DOSYASI (Ustalık / Kalfalık / İş Pdagojisi)"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton2.Location = New System.Drawing.Point(19, 226)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(215, 17)
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.Text = "DÜZENLENMİŞ EXCEL DOSYASI"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton1.Location = New System.Drawing.Point(19, 25)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(217, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "e-okul ORJİNAL EXCEL DOSYASI"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(2, 15)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(442, 96)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBox4.Controls.Add(Me.GridÖgrenci)
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(446, 0)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(630, 652)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'GridÖgrenci
        '
        Me.GridÖgrenci.AllowUserToAddRows = False
        Me.GridÖgrenci.AllowUserToDeleteRows = False
        Me.GridÖgrenci.AllowUserToResizeColumns = False
        Me.GridÖgrenci.AllowUserToResizeRows = False
        Me.GridÖgrenci.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgrenci.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridÖgrenci.ColumnHeadersHeight = 44
        Me.GridÖgrenci.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridÖgrenci.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8})
        Me.GridÖgrenci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖgrenci.EnableHeadersVisualStyles = False
        Me.GridÖgrenci.Location = New System.Drawing.Point(2, 144)
        Me.GridÖgrenci.Name = "GridÖgrenci"
        Me.GridÖgrenci.ReadOnly = True
        Me.GridÖgrenci.RowHeadersVisible = False
        Me.GridÖgrenci.RowHeadersWidth = 51
        Me.GridÖgrenci.RowTemplate.Height = 30
        Me.GridÖgrenci.Size = New System.Drawing.Size(626, 506)
        Me.GridÖgrenci.TabIndex = 4
        '
        'Column1
        '
        Me.Column1.FillWeight = 25.0!
        Me.Column1.HeaderText = "SIRA"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.FillWeight = 50.0!
        Me.Column2.HeaderText = "SINIF"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.FillWeight = 35.0!
        Me.Column3.HeaderText = "NO"
        Me.Column3.MinimumWidth = 6
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "AD SOYAD"
        Me.Column4.MinimumWidth = 6
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.FillWeight = 44.0!
        Me.Column5.HeaderText = "SEVİYE"
        Me.Column5.MinimumWidth = 6
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.FillWeight = 77.0!
        Me.Column6.HeaderText = "DERS"
        Me.Column6.MinimumWidth = 6
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.FillWeight = 44.0!
        Me.Column7.HeaderText = "SINAV TÜRÜ"
        Me.Column7.MinimumWidth = 6
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.FillWeight = 66.0!
        Me.Column8.HeaderText = "SINAV ADI"
        Me.Column8.MinimumWidth = 6
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.CircleBar1)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(2, 15)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(626, 129)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(2, 15)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(510, 112)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = """AÇ..."" butonu ile Excel dosyasını açın." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sayfayı seçin." &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Verileri görmek için ""GÖSTER"" butonuna tıklatın." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Verileri dataya aktarmak için ""DATAYA AKTAR"" butonuna tıklatın." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'CircleBar1
        '
        Me.CircleBar1.BackColor = System.Drawing.Color.Black
        Me.CircleBar1.BarColor1 = System.Drawing.Color.Orange
        Me.CircleBar1.BarColor2 = System.Drawing.Color.Orange
        Me.CircleBar1.BarWidth = 8.0!
        Me.CircleBar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CircleBar1.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.CircleBar1.ForeColor = System.Drawing.Color.LightGray
        Me.CircleBar1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.CircleBar1.LineColor = System.Drawing.Color.LightGray
        Me.CircleBar1.LineWidth = 3
        Me.CircleBar1.Location = New System.Drawing.Point(512, 15)
        Me.CircleBar1.Maximum = CType(100, Long)
        Me.CircleBar1.MinimumSize = New System.Drawing.Size(58, 58)
        Me.CircleBar1.Name = "CircleBar1"
        Me.CircleBar1.ProgressShape = lorvabex.CircleBar._ProgressShape.Flat
        Me.CircleBar1.ShadowOffset = 0
        Me.CircleBar1.Size = New System.Drawing.Size(112, 112)
        Me.CircleBar1.TabIndex = 18
        Me.CircleBar1.TextMode = lorvabex.CircleBar._TextMode.Percentage
        Me.CircleBar1.Value = CType(0, Long)
        '
        'frm102ExÖgrencial1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LemonChiffon
        Me.ClientSize = New System.Drawing.Size(1076, 652)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(980, 690)
        Me.Name = "frm102ExÖgrencial1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EXCELL DEN ÖĞRENCİ ALMA İŞLEMİ..."
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GBox.ResumeLayout(False)
        Me.GBox.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.GridÖgrenci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Btniptal As System.Windows.Forms.Button
    Friend WithEvents BtnDataAktar As System.Windows.Forms.Button
    Friend WithEvents BtnGöster As System.Windows.Forms.Button
    Friend WithEvents Text2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents BtnExAc As System.Windows.Forms.Button
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnAciklama As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents GridÖgrenci As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents CboxAynıDers As System.Windows.Forms.CheckBox
    Friend WithEvents GBox As System.Windows.Forms.GroupBox
    Friend WithEvents RBtnPedagoji As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnUstalık As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnKalfalık As System.Windows.Forms.RadioButton
    Friend WithEvents CircleBar1 As CircleBar
End Class
