<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnaFrm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AnaFrm))
        Me.imgListMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LBLdemo = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgListMenu
        '
        Me.imgListMenu.ImageStream = CType(resources.GetObject("imgListMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListMenu.Images.SetKeyName(0, "anahtar.jpg")
        Me.imgListMenu.Images.SetKeyName(1, "anahtar2.jpg")
        Me.imgListMenu.Images.SetKeyName(2, "data1.jpg")
        Me.imgListMenu.Images.SetKeyName(3, "data2.jpg")
        Me.imgListMenu.Images.SetKeyName(4, "data3.jpg")
        Me.imgListMenu.Images.SetKeyName(5, "data4.jpg")
        Me.imgListMenu.Images.SetKeyName(6, "excel-icon.ico")
        Me.imgListMenu.Images.SetKeyName(7, "geri yükleme.jpg")
        Me.imgListMenu.Images.SetKeyName(8, "gözcü.jpg")
        Me.imgListMenu.Images.SetKeyName(9, "gözcü2.jpg")
        Me.imgListMenu.Images.SetKeyName(10, "gözcü3.jpg")
        Me.imgListMenu.Images.SetKeyName(11, "kilit.jpg")
        Me.imgListMenu.Images.SetKeyName(12, "kilit_kapalı.ico")
        Me.imgListMenu.Images.SetKeyName(13, "kilit2.jpg")
        Me.imgListMenu.Images.SetKeyName(14, "komisyon.jpg")
        Me.imgListMenu.Images.SetKeyName(15, "komisyon2.jpg")
        Me.imgListMenu.Images.SetKeyName(16, "kurum.ico")
        Me.imgListMenu.Images.SetKeyName(17, "kurum.jpg")
        Me.imgListMenu.Images.SetKeyName(18, "kurum2.jpg")
        Me.imgListMenu.Images.SetKeyName(19, "mdryrd1.jpg")
        Me.imgListMenu.Images.SetKeyName(20, "valrotix1.ico")
        Me.imgListMenu.Images.SetKeyName(21, "valrotix2.ico")
        Me.imgListMenu.Images.SetKeyName(22, "valrotix3.ico")
        Me.imgListMenu.Images.SetKeyName(23, "valrotix3.jpg")
        Me.imgListMenu.Images.SetKeyName(24, "valrotix3gri.jpg")
        Me.imgListMenu.Images.SetKeyName(25, "ögrenciler.jpg")
        Me.imgListMenu.Images.SetKeyName(26, "ögrenciler2.jpg")
        Me.imgListMenu.Images.SetKeyName(27, "ögretmen.jpg")
        Me.imgListMenu.Images.SetKeyName(28, "ögretmen2.jpg")
        Me.imgListMenu.Images.SetKeyName(29, "program.jpg")
        Me.imgListMenu.Images.SetKeyName(30, "program2.jpg")
        Me.imgListMenu.Images.SetKeyName(31, "program3.jpg")
        Me.imgListMenu.Images.SetKeyName(32, "program4.jpg")
        Me.imgListMenu.Images.SetKeyName(33, "salon.jpg")
        Me.imgListMenu.Images.SetKeyName(34, "salon2.jpg")
        Me.imgListMenu.Images.SetKeyName(35, "sınav1.ico")
        Me.imgListMenu.Images.SetKeyName(36, "soru.jpg")
        Me.imgListMenu.Images.SetKeyName(37, "soru2.jpg")
        Me.imgListMenu.Images.SetKeyName(38, "takvim.jpg")
        Me.imgListMenu.Images.SetKeyName(39, "takvim2.jpg")
        Me.imgListMenu.Images.SetKeyName(40, "yazdır.jpg")
        Me.imgListMenu.Images.SetKeyName(41, "yazdır2.jpg")
        Me.imgListMenu.Images.SetKeyName(42, "yazdır3.jpg")
        Me.imgListMenu.Images.SetKeyName(43, "Yedekleme.jpg")
        Me.imgListMenu.Images.SetKeyName(44, "Zemin.jpg")
        Me.imgListMenu.Images.SetKeyName(45, "youtube-logo.png")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button10)
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(216, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(573, 118)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GİRİŞLER"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.White
        Me.Button10.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightSeaGreen
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Turquoise
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.Button10.ImageKey = "mdryrd1.jpg"
        Me.Button10.ImageList = Me.imgListMenu
        Me.Button10.Location = New System.Drawing.Point(446, 16)
        Me.Button10.Margin = New System.Windows.Forms.Padding(2)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 90)
        Me.Button10.TabIndex = 4
        Me.Button10.Text = "Nöbetçi Müdür Yardımcıları"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightSeaGreen
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Turquoise
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.Button1.ImageIndex = 17
        Me.Button1.ImageList = Me.imgListMenu
        Me.Button1.Location = New System.Drawing.Point(30, 16)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 90)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Kurum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bilgi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Girişi"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightSeaGreen
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Turquoise
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.Button2.ImageIndex = 26
        Me.Button2.ImageList = Me.imgListMenu
        Me.Button2.Location = New System.Drawing.Point(134, 16)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 90)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Öğrenci" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ve" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ders Girişi"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightSeaGreen
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Turquoise
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.Button4.ImageIndex = 39
        Me.Button4.ImageList = Me.imgListMenu
        Me.Button4.Location = New System.Drawing.Point(342, 16)
        Me.Button4.Margin = New System.Windows.Forms.Padding(2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 90)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Tarih girişi"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightSeaGreen
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Turquoise
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.Button3.ImageIndex = 28
        Me.Button3.ImageList = Me.imgListMenu
        Me.Button3.Location = New System.Drawing.Point(238, 16)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 90)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Öğretmen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Girişi"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Controls.Add(Me.Button25)
        Me.GroupBox4.Controls.Add(Me.Button24)
        Me.GroupBox4.Controls.Add(Me.Button23)
        Me.GroupBox4.Controls.Add(Me.Button22)
        Me.GroupBox4.Controls.Add(Me.Button21)
        Me.GroupBox4.Controls.Add(Me.Button26)
        Me.GroupBox4.Controls.Add(Me.Button28)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.LBLdemo)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(216, 511)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 16)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(210, 82)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.Color.White
        Me.Button25.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button25.ImageKey = "data1.jpg"
        Me.Button25.ImageList = Me.imgListMenu
        Me.Button25.Location = New System.Drawing.Point(3, 123)
        Me.Button25.Margin = New System.Windows.Forms.Padding(2)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(210, 46)
        Me.Button25.TabIndex = 17
        Me.Button25.Text = "Yıllık görev Aktarımı"
        Me.Button25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button25.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.White
        Me.Button24.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button24.ImageKey = "data4.jpg"
        Me.Button24.ImageList = Me.imgListMenu
        Me.Button24.Location = New System.Drawing.Point(3, 169)
        Me.Button24.Margin = New System.Windows.Forms.Padding(2)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(210, 46)
        Me.Button24.TabIndex = 16
        Me.Button24.Text = "Data Temizliği"
        Me.Button24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button24.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.White
        Me.Button23.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button23.ImageKey = "data2.jpg"
        Me.Button23.ImageList = Me.imgListMenu
        Me.Button23.Location = New System.Drawing.Point(3, 215)
        Me.Button23.Margin = New System.Windows.Forms.Padding(2)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(210, 46)
        Me.Button23.TabIndex = 15
        Me.Button23.Text = "Yedekleme"
        Me.Button23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button23.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.White
        Me.Button22.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button22.ImageKey = "data3.jpg"
        Me.Button22.ImageList = Me.imgListMenu
        Me.Button22.Location = New System.Drawing.Point(3, 261)
        Me.Button22.Margin = New System.Windows.Forms.Padding(2)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(210, 46)
        Me.Button22.TabIndex = 14
        Me.Button22.Text = "Geri Yükleme"
        Me.Button22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button22.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.White
        Me.Button21.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button21.ImageKey = "anahtar2.jpg"
        Me.Button21.ImageList = Me.imgListMenu
        Me.Button21.Location = New System.Drawing.Point(3, 307)
        Me.Button21.Margin = New System.Windows.Forms.Padding(2)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(210, 46)
        Me.Button21.TabIndex = 13
        Me.Button21.Text = "Lisans Girişi"
        Me.Button21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button21.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.Color.White
        Me.Button26.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button26.ImageKey = "soru.jpg"
        Me.Button26.ImageList = Me.imgListMenu
        Me.Button26.Location = New System.Drawing.Point(3, 353)
        Me.Button26.Margin = New System.Windows.Forms.Padding(2)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(210, 46)
        Me.Button26.TabIndex = 21
        Me.Button26.Text = "Program Hakkında"
        Me.Button26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button26.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label2.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 445)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(210, 35)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Program Güncelleme Tarihi:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLdemo
        '
        Me.LBLdemo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LBLdemo.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLdemo.ForeColor = System.Drawing.Color.Red
        Me.LBLdemo.Location = New System.Drawing.Point(3, 480)
        Me.LBLdemo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LBLdemo.Name = "LBLdemo"
        Me.LBLdemo.Size = New System.Drawing.Size(210, 28)
        Me.LBLdemo.TabIndex = 19
        Me.LBLdemo.Text = "DEMO"
        Me.LBLdemo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button12)
        Me.GroupBox5.Controls.Add(Me.Button27)
        Me.GroupBox5.Controls.Add(Me.Button5)
        Me.GroupBox5.Controls.Add(Me.Button9)
        Me.GroupBox5.Controls.Add(Me.Button7)
        Me.GroupBox5.Controls.Add(Me.Button8)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(216, 118)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(573, 137)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "PROGRAM VE ATAMALAR"
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.White
        Me.Button12.ImageKey = "komisyon2.jpg"
        Me.Button12.ImageList = Me.imgListMenu
        Me.Button12.Location = New System.Drawing.Point(550, 18)
        Me.Button12.Margin = New System.Windows.Forms.Padding(2)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(122, 108)
        Me.Button12.TabIndex = 6
        Me.Button12.Text = "OTOMATİK KOMİSYON ÜYESİ VE GÖZCÜ ATAMA"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button12.UseVisualStyleBackColor = False
        Me.Button12.Visible = False
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.White
        Me.Button27.ImageKey = "program3.jpg"
        Me.Button27.ImageList = Me.imgListMenu
        Me.Button27.Location = New System.Drawing.Point(134, 18)
        Me.Button27.Margin = New System.Windows.Forms.Padding(2)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(100, 108)
        Me.Button27.TabIndex = 5
        Me.Button27.Text = "SINAV TAKVİMİ HAZIRLAMA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Tablo)"
        Me.Button27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button27.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button27.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.ImageKey = "program2.jpg"
        Me.Button5.ImageList = Me.imgListMenu
        Me.Button5.Location = New System.Drawing.Point(30, 18)
        Me.Button5.Margin = New System.Windows.Forms.Padding(2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 108)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "SINAV TAKVİMİ HAZIRLAMA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Liste)"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.White
        Me.Button9.ImageKey = "salon2.jpg"
        Me.Button9.ImageList = Me.imgListMenu
        Me.Button9.Location = New System.Drawing.Point(446, 18)
        Me.Button9.Margin = New System.Windows.Forms.Padding(2)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 108)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "SINAV SALONU BELİRLEME"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.ImageKey = "komisyon2.jpg"
        Me.Button7.ImageList = Me.imgListMenu
        Me.Button7.Location = New System.Drawing.Point(238, 18)
        Me.Button7.Margin = New System.Windows.Forms.Padding(2)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 108)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "KOMİSYON ÜYESİ ATAMA"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.White
        Me.Button8.ImageKey = "gözcü3.jpg"
        Me.Button8.ImageList = Me.imgListMenu
        Me.Button8.Location = New System.Drawing.Point(342, 18)
        Me.Button8.Margin = New System.Windows.Forms.Padding(2)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 108)
        Me.Button8.TabIndex = 2
        Me.Button8.Text = "GÖZCÜ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ATAMA"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button8.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button20)
        Me.GroupBox1.Controls.Add(Me.Button19)
        Me.GroupBox1.Controls.Add(Me.Button18)
        Me.GroupBox1.Controls.Add(Me.Button17)
        Me.GroupBox1.Controls.Add(Me.Button16)
        Me.GroupBox1.Controls.Add(Me.Button15)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(216, 255)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(573, 211)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "RAPORLAR"
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.White
        Me.Button20.ImageKey = "yazdır3.jpg"
        Me.Button20.ImageList = Me.imgListMenu
        Me.Button20.Location = New System.Drawing.Point(446, 111)
        Me.Button20.Margin = New System.Windows.Forms.Padding(2)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(100, 90)
        Me.Button20.TabIndex = 12
        Me.Button20.Text = "Ekders Ücret Onayı"
        Me.Button20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button20.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.White
        Me.Button19.ImageKey = "yazdır3.jpg"
        Me.Button19.ImageList = Me.imgListMenu
        Me.Button19.Location = New System.Drawing.Point(342, 111)
        Me.Button19.Margin = New System.Windows.Forms.Padding(2)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(100, 90)
        Me.Button19.TabIndex = 11
        Me.Button19.Text = "Öğretmen Görev Dağılımı"
        Me.Button19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button19.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.White
        Me.Button18.ImageKey = "yazdır3.jpg"
        Me.Button18.ImageList = Me.imgListMenu
        Me.Button18.Location = New System.Drawing.Point(238, 111)
        Me.Button18.Margin = New System.Windows.Forms.Padding(2)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(100, 90)
        Me.Button18.TabIndex = 10
        Me.Button18.Text = "Öğretmen Görev Sayıları"
        Me.Button18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button18.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.White
        Me.Button17.ImageKey = "yazdır3.jpg"
        Me.Button17.ImageList = Me.imgListMenu
        Me.Button17.Location = New System.Drawing.Point(134, 111)
        Me.Button17.Margin = New System.Windows.Forms.Padding(2)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(100, 90)
        Me.Button17.TabIndex = 9
        Me.Button17.Text = "Öğretmen El Programı"
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button17.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.White
        Me.Button16.ImageKey = "yazdır3.jpg"
        Me.Button16.ImageList = Me.imgListMenu
        Me.Button16.Location = New System.Drawing.Point(30, 111)
        Me.Button16.Margin = New System.Windows.Forms.Padding(2)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(100, 90)
        Me.Button16.TabIndex = 8
        Me.Button16.Text = "Öğretmen İmza Sirküsü"
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.White
        Me.Button15.ImageKey = "yazdır2.jpg"
        Me.Button15.ImageList = Me.imgListMenu
        Me.Button15.Location = New System.Drawing.Point(446, 18)
        Me.Button15.Margin = New System.Windows.Forms.Padding(2)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(100, 90)
        Me.Button15.TabIndex = 7
        Me.Button15.Text = "Öğrenci El Programı"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.White
        Me.Button14.ImageKey = "yazdır2.jpg"
        Me.Button14.ImageList = Me.imgListMenu
        Me.Button14.Location = New System.Drawing.Point(342, 18)
        Me.Button14.Margin = New System.Windows.Forms.Padding(2)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 90)
        Me.Button14.TabIndex = 6
        Me.Button14.Text = "Öğrenci Toplu Program"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.White
        Me.Button13.ImageKey = "yazdır.jpg"
        Me.Button13.ImageList = Me.imgListMenu
        Me.Button13.Location = New System.Drawing.Point(238, 18)
        Me.Button13.Margin = New System.Windows.Forms.Padding(2)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 90)
        Me.Button13.TabIndex = 5
        Me.Button13.Text = "Gerekli Tutanaklar"
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.White
        Me.Button11.ImageKey = "yazdır.jpg"
        Me.Button11.ImageList = Me.imgListMenu
        Me.Button11.Location = New System.Drawing.Point(134, 18)
        Me.Button11.Margin = New System.Windows.Forms.Padding(2)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(100, 90)
        Me.Button11.TabIndex = 4
        Me.Button11.Text = "Tutanak ve Çizelgeler"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.ImageKey = "yazdır.jpg"
        Me.Button6.ImageList = Me.imgListMenu
        Me.Button6.Location = New System.Drawing.Point(30, 18)
        Me.Button6.Margin = New System.Windows.Forms.Padding(2)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 90)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "SINAV TAKVİMİ"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox6.Location = New System.Drawing.Point(216, 466)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(573, 45)
        Me.GroupBox6.TabIndex = 13
        Me.GroupBox6.TabStop = False
        '
        'Label4
        '
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(3, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(567, 26)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "www.toolsite.example"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.Color.White
        Me.Button28.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button28.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button28.ImageKey = "youtube-logo.png"
        Me.Button28.ImageList = Me.imgListMenu
        Me.Button28.Location = New System.Drawing.Point(3, 399)
        Me.Button28.Margin = New System.Windows.Forms.Padding(2)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(210, 46)
        Me.Button28.TabIndex = 22
        Me.Button28.Text = "Yardım Videosu"
        Me.Button28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button28.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button28.UseVisualStyleBackColor = False
        '
        'AnaFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(789, 511)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "AnaFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TALDENOR - SORUMLULUK - BECERİ SINAV HAZIRLAMA PROGRRAMI"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As Button
    Friend WithEvents imgListMenu As ImageList
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Button10 As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button6 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button25 As Button
    Friend WithEvents Button24 As Button
    Friend WithEvents Button23 As Button
    Friend WithEvents Button22 As Button
    Friend WithEvents Button21 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents LBLdemo As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Button26 As Button
    Friend WithEvents Button27 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Button12 As Button
    Friend WithEvents Button28 As Button
End Class
