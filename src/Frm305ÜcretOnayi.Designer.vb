<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm305ÜcretOnayi
    Inherits System.Windows.Forms.Form

    'Form dışsal tanımı geçersiz kılıyor. Bileşen listesini temizlemek için kullanılır.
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

    'Windows Form Tasarımcısı için gerekli
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı ile değiştirilebilir.  
    'Kod düzenleyici ile değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnExcelAkar = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RbtnSayfaDikey = New System.Windows.Forms.RadioButton()
        Me.RBtnSayfaYatay = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.CboxGöreviOlanlar = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RbtnOnayMEM = New System.Windows.Forms.RadioButton()
        Me.RbtnOnayKaymakam = New System.Windows.Forms.RadioButton()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnYazdir = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtBaslik2 = New System.Windows.Forms.TextBox()
        Me.TxtKonu = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtKaymakam = New System.Windows.Forms.TextBox()
        Me.TxtilçeMEM = New System.Windows.Forms.TextBox()
        Me.TxtMüdür = New System.Windows.Forms.TextBox()
        Me.TxtAnaMetin = New System.Windows.Forms.TextBox()
        Me.TxtTarih = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtSayi = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtBaslik = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GridÖgretmen = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GridÖgretmen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnExcelAkar)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.BtnKapat)
        Me.GroupBox1.Controls.Add(Me.BtnYazdir)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(809, 87)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'BtnExcelAkar
        '
        Me.BtnExcelAkar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExcelAkar.Location = New System.Drawing.Point(537, 19)
        Me.BtnExcelAkar.Name = "BtnExcelAkar"
        Me.BtnExcelAkar.Size = New System.Drawing.Size(128, 30)
        Me.BtnExcelAkar.TabIndex = 9
        Me.BtnExcelAkar.Text = "EXCEL' E AKTAR"
        Me.BtnExcelAkar.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RbtnSayfaDikey)
        Me.GroupBox5.Controls.Add(Me.RBtnSayfaYatay)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox5.Location = New System.Drawing.Point(306, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(141, 68)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Sayfa Yönlendirme"
        '
        'RbtnSayfaDikey
        '
        Me.RbtnSayfaDikey.AutoSize = True
        Me.RbtnSayfaDikey.Checked = True
        Me.RbtnSayfaDikey.Location = New System.Drawing.Point(32, 23)
        Me.RbtnSayfaDikey.Name = "RbtnSayfaDikey"
        Me.RbtnSayfaDikey.Size = New System.Drawing.Size(82, 17)
        Me.RbtnSayfaDikey.TabIndex = 6
        Me.RbtnSayfaDikey.TabStop = True
        Me.RbtnSayfaDikey.Text = "Dikey Sayfa"
        Me.RbtnSayfaDikey.UseVisualStyleBackColor = True
        '
        'RBtnSayfaYatay
        '
        Me.RBtnSayfaYatay.AutoSize = True
        Me.RBtnSayfaYatay.Location = New System.Drawing.Point(32, 42)
        Me.RBtnSayfaYatay.Name = "RBtnSayfaYatay"
        Me.RBtnSayfaYatay.Size = New System.Drawing.Size(82, 17)
        Me.RBtnSayfaYatay.TabIndex = 6
        Me.RBtnSayfaYatay.Text = "Yatay Sayfa"
        Me.RBtnSayfaYatay.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CboxGöreviOlanlar)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox7.Location = New System.Drawing.Point(117, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(189, 68)
        Me.GroupBox7.TabIndex = 8
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Personel Seçimi"
        '
        'CboxGöreviOlanlar
        '
        Me.CboxGöreviOlanlar.AutoSize = True
        Me.CboxGöreviOlanlar.Checked = True
        Me.CboxGöreviOlanlar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CboxGöreviOlanlar.Location = New System.Drawing.Point(10, 24)
        Me.CboxGöreviOlanlar.Name = "CboxGöreviOlanlar"
        Me.CboxGöreviOlanlar.Size = New System.Drawing.Size(163, 17)
        Me.CboxGöreviOlanlar.TabIndex = 0
        Me.CboxGöreviOlanlar.Text = "Sadece görevi olanları göster"
        Me.CboxGöreviOlanlar.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RbtnOnayMEM)
        Me.GroupBox6.Controls.Add(Me.RbtnOnayKaymakam)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox6.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(114, 68)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Onay Makamı"
        '
        'RbtnOnayMEM
        '
        Me.RbtnOnayMEM.AutoSize = True
        Me.RbtnOnayMEM.Checked = True
        Me.RbtnOnayMEM.Location = New System.Drawing.Point(19, 23)
        Me.RbtnOnayMEM.Name = "RbtnOnayMEM"
        Me.RbtnOnayMEM.Size = New System.Drawing.Size(70, 17)
        Me.RbtnOnayMEM.TabIndex = 6
        Me.RbtnOnayMEM.TabStop = True
        Me.RbtnOnayMEM.Text = "İlçe MEM"
        Me.RbtnOnayMEM.UseVisualStyleBackColor = True
        '
        'RbtnOnayKaymakam
        '
        Me.RbtnOnayKaymakam.AutoSize = True
        Me.RbtnOnayKaymakam.Location = New System.Drawing.Point(19, 42)
        Me.RbtnOnayKaymakam.Name = "RbtnOnayKaymakam"
        Me.RbtnOnayKaymakam.Size = New System.Drawing.Size(77, 17)
        Me.RbtnOnayKaymakam.TabIndex = 6
        Me.RbtnOnayKaymakam.Text = "Kaymakam"
        Me.RbtnOnayKaymakam.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnKapat.Location = New System.Drawing.Point(537, 51)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(259, 30)
        Me.BtnKapat.TabIndex = 4
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'BtnYazdir
        '
        Me.BtnYazdir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnYazdir.Location = New System.Drawing.Point(671, 19)
        Me.BtnYazdir.Name = "BtnYazdir"
        Me.BtnYazdir.Size = New System.Drawing.Size(125, 30)
        Me.BtnYazdir.TabIndex = 5
        Me.BtnYazdir.Text = "YAZDIR - PDF"
        Me.BtnYazdir.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(120, 22)
        Me.TabControl1.Location = New System.Drawing.Point(3, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(803, 477)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(795, 447)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ÜST YAZI"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.PaleTurquoise
        Me.GroupBox3.Controls.Add(Me.TxtBaslik2)
        Me.GroupBox3.Controls.Add(Me.TxtKonu)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.TxtKaymakam)
        Me.GroupBox3.Controls.Add(Me.TxtilçeMEM)
        Me.GroupBox3.Controls.Add(Me.TxtMüdür)
        Me.GroupBox3.Controls.Add(Me.TxtAnaMetin)
        Me.GroupBox3.Controls.Add(Me.TxtTarih)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TxtSayi)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.TxtBaslik)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(789, 441)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'TxtBaslik2
        '
        Me.TxtBaslik2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBaslik2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtBaslik2.Location = New System.Drawing.Point(12, 151)
        Me.TxtBaslik2.Name = "TxtBaslik2"
        Me.TxtBaslik2.Size = New System.Drawing.Size(771, 21)
        Me.TxtBaslik2.TabIndex = 10
        Me.TxtBaslik2.Text = ".................................... İLÇE MİLLİ EĞİTİM MÜDÜRLÜĞÜNE"
        Me.TxtBaslik2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKonu
        '
        Me.TxtKonu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtKonu.Location = New System.Drawing.Point(51, 108)
        Me.TxtKonu.Name = "TxtKonu"
        Me.TxtKonu.Size = New System.Drawing.Size(386, 21)
        Me.TxtKonu.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Konu :"
        '
        'TxtKaymakam
        '
        Me.TxtKaymakam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtKaymakam.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtKaymakam.Location = New System.Drawing.Point(12, 357)
        Me.TxtKaymakam.Multiline = True
        Me.TxtKaymakam.Name = "TxtKaymakam"
        Me.TxtKaymakam.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtKaymakam.Size = New System.Drawing.Size(771, 76)
        Me.TxtKaymakam.TabIndex = 8
        Me.TxtKaymakam.Text = "U Y G U N D U R " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "....../....../20......" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "............" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "İlçe Milli Eğitim M" &
    "üdürü" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kaymakam a." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.TxtKaymakam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtilçeMEM
        '
        Me.TxtilçeMEM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtilçeMEM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtilçeMEM.Location = New System.Drawing.Point(12, 287)
        Me.TxtilçeMEM.Multiline = True
        Me.TxtilçeMEM.Name = "TxtilçeMEM"
        Me.TxtilçeMEM.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtilçeMEM.Size = New System.Drawing.Size(355, 64)
        Me.TxtilçeMEM.TabIndex = 8
        Me.TxtilçeMEM.Text = "Uygun Görüşle Arz Ederim" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "............" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Şube Müdürü" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "İlçe MEM a."
        Me.TxtilçeMEM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMüdür
        '
        Me.TxtMüdür.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMüdür.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtMüdür.Location = New System.Drawing.Point(419, 256)
        Me.TxtMüdür.Multiline = True
        Me.TxtMüdür.Name = "TxtMüdür"
        Me.TxtMüdür.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMüdür.Size = New System.Drawing.Size(364, 61)
        Me.TxtMüdür.TabIndex = 8
        Me.TxtMüdür.Text = "................." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Okul Müdürü"
        Me.TxtMüdür.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtAnaMetin
        '
        Me.TxtAnaMetin.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAnaMetin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAnaMetin.Location = New System.Drawing.Point(12, 178)
        Me.TxtAnaMetin.Multiline = True
        Me.TxtAnaMetin.Name = "TxtAnaMetin"
        Me.TxtAnaMetin.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtAnaMetin.Size = New System.Drawing.Size(771, 72)
        Me.TxtAnaMetin.TabIndex = 7
        '
        'TxtTarih
        '
        Me.TxtTarih.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTarih.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtTarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtTarih.Location = New System.Drawing.Point(671, 82)
        Me.TxtTarih.Name = "TxtTarih"
        Me.TxtTarih.Size = New System.Drawing.Size(112, 21)
        Me.TxtTarih.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(631, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Tarih:"
        '
        'TxtSayi
        '
        Me.TxtSayi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtSayi.Location = New System.Drawing.Point(51, 82)
        Me.TxtSayi.Name = "TxtSayi"
        Me.TxtSayi.Size = New System.Drawing.Size(386, 21)
        Me.TxtSayi.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Sayı :"
        '
        'TxtBaslik
        '
        Me.TxtBaslik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBaslik.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtBaslik.Location = New System.Drawing.Point(12, 19)
        Me.TxtBaslik.Multiline = True
        Me.TxtBaslik.Name = "TxtBaslik"
        Me.TxtBaslik.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtBaslik.Size = New System.Drawing.Size(771, 57)
        Me.TxtBaslik.TabIndex = 0
        Me.TxtBaslik.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(795, 447)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "PERSONEL LİSTESİ"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GridÖgretmen)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(789, 441)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'GridÖgretmen
        '
        Me.GridÖgretmen.AllowUserToAddRows = False
        Me.GridÖgretmen.AllowUserToDeleteRows = False
        Me.GridÖgretmen.AllowUserToResizeColumns = False
        Me.GridÖgretmen.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightYellow
        Me.GridÖgretmen.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.GridÖgretmen.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgretmen.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridÖgretmen.ColumnHeadersHeight = 40
        Me.GridÖgretmen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridÖgretmen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column1, Me.Column2, Me.Column3, Me.Column7, Me.Column4})
        Me.GridÖgretmen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖgretmen.EnableHeadersVisualStyles = False
        Me.GridÖgretmen.Location = New System.Drawing.Point(3, 16)
        Me.GridÖgretmen.Name = "GridÖgretmen"
        Me.GridÖgretmen.RowHeadersVisible = False
        Me.GridÖgretmen.RowHeadersWidth = 45
        Me.GridÖgretmen.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridÖgretmen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridÖgretmen.Size = New System.Drawing.Size(783, 422)
        Me.GridÖgretmen.TabIndex = 7
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 30.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "SIRA"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.FillWeight = 40.0!
        Me.Column1.HeaderText = "KODU"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.FillWeight = 150.0!
        Me.Column2.HeaderText = "ADI SOYADI"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.FillWeight = 75.0!
        Me.Column3.HeaderText = "BRANŞI"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.FillWeight = 50.0!
        Me.Column7.HeaderText = "GÖREV SAYISI"
        Me.Column7.Name = "Column7"
        '
        'Column4
        '
        Me.Column4.FillWeight = 50.0!
        Me.Column4.HeaderText = "GÖREV SAAT SAYISI"
        Me.Column4.Name = "Column4"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TabControl1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 87)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(809, 496)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'Frm305ÜcretOnayi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(809, 583)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(820, 560)
        Me.Name = "Frm305ÜcretOnayi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ÜCRET ONAYI"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.GridÖgretmen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnKapat As System.Windows.Forms.Button
    Friend WithEvents BtnYazdir As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtBaslik2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtKonu As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtKaymakam As System.Windows.Forms.TextBox
    Friend WithEvents TxtilçeMEM As System.Windows.Forms.TextBox
    Friend WithEvents TxtMüdür As System.Windows.Forms.TextBox
    Friend WithEvents TxtAnaMetin As System.Windows.Forms.TextBox
    Friend WithEvents TxtTarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtSayi As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtBaslik As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RBtnSayfaYatay As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnSayfaDikey As System.Windows.Forms.RadioButton
    Friend WithEvents GridÖgretmen As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnOnayMEM As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnOnayKaymakam As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CboxGöreviOlanlar As System.Windows.Forms.CheckBox
    Friend WithEvents BtnExcelAkar As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
