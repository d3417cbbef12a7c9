<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm101Kurum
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TxtMudur = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txtil = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtKurumKodu = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtKurumAdi = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TxtAntet = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TxtKomBaskaniGorev = New System.Windows.Forms.TextBox()
        Me.TxtKomBaskani = New System.Windows.Forms.TextBox()
        Me.ComboSinavAdi = New System.Windows.Forms.ComboBox()
        Me.ComboDonem = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtOgretimYili = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TxtDuzenleyenUnvan = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtDuzenleyen = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TxtEkdersSaat = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtKaymakam = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtMEM = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txtilçeadi = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtŞubeMüdürü = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(461, 234)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(52, 26)
        Me.TabControl1.Location = New System.Drawing.Point(2, 15)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(457, 217)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Bisque
        Me.TabPage1.Controls.Add(Me.TxtMudur)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Txtil)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TxtKurumKodu)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TxtKurumAdi)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 30)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(449, 183)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "KURUM"
        '
        'TxtMudur
        '
        Me.TxtMudur.Location = New System.Drawing.Point(114, 119)
        Me.TxtMudur.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtMudur.Name = "TxtMudur"
        Me.TxtMudur.Size = New System.Drawing.Size(304, 20)
        Me.TxtMudur.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(34, 124)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Kurum Müdürü :"
        '
        'Txtil
        '
        Me.Txtil.Location = New System.Drawing.Point(114, 96)
        Me.Txtil.Margin = New System.Windows.Forms.Padding(2)
        Me.Txtil.Name = "Txtil"
        Me.Txtil.Size = New System.Drawing.Size(304, 20)
        Me.Txtil.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(34, 98)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Bulunduğu İl :"
        '
        'TxtKurumKodu
        '
        Me.TxtKurumKodu.Location = New System.Drawing.Point(114, 73)
        Me.TxtKurumKodu.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtKurumKodu.Name = "TxtKurumKodu"
        Me.TxtKurumKodu.Size = New System.Drawing.Size(304, 20)
        Me.TxtKurumKodu.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(34, 76)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Kurum Kodu:"
        '
        'TxtKurumAdi
        '
        Me.TxtKurumAdi.Location = New System.Drawing.Point(114, 50)
        Me.TxtKurumAdi.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtKurumAdi.Name = "TxtKurumAdi"
        Me.TxtKurumAdi.Size = New System.Drawing.Size(304, 20)
        Me.TxtKurumAdi.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(34, 53)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Kurum Adı :"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Bisque
        Me.TabPage2.Controls.Add(Me.TxtAntet)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 30)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(449, 183)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "RESMİ BAŞLIK"
        '
        'TxtAntet
        '
        Me.TxtAntet.Location = New System.Drawing.Point(36, 41)
        Me.TxtAntet.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtAntet.Multiline = True
        Me.TxtAntet.Name = "TxtAntet"
        Me.TxtAntet.Size = New System.Drawing.Size(377, 119)
        Me.TxtAntet.TabIndex = 3
        Me.TxtAntet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(34, 25)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Kurum Aadı :"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Bisque
        Me.TabPage3.Controls.Add(Me.TxtKomBaskaniGorev)
        Me.TabPage3.Controls.Add(Me.TxtKomBaskani)
        Me.TabPage3.Controls.Add(Me.ComboSinavAdi)
        Me.TabPage3.Controls.Add(Me.ComboDonem)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.TxtOgretimYili)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 30)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Size = New System.Drawing.Size(449, 183)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "SINAV BİLGİLERİ"
        '
        'TxtKomBaskaniGorev
        '
        Me.TxtKomBaskaniGorev.Location = New System.Drawing.Point(158, 134)
        Me.TxtKomBaskaniGorev.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtKomBaskaniGorev.Name = "TxtKomBaskaniGorev"
        Me.TxtKomBaskaniGorev.Size = New System.Drawing.Size(254, 20)
        Me.TxtKomBaskaniGorev.TabIndex = 7
        '
        'TxtKomBaskani
        '
        Me.TxtKomBaskani.Location = New System.Drawing.Point(158, 111)
        Me.TxtKomBaskani.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtKomBaskani.Name = "TxtKomBaskani"
        Me.TxtKomBaskani.Size = New System.Drawing.Size(254, 20)
        Me.TxtKomBaskani.TabIndex = 6
        '
        'ComboSinavAdi
        '
        Me.ComboSinavAdi.FormattingEnabled = True
        Me.ComboSinavAdi.Location = New System.Drawing.Point(158, 87)
        Me.ComboSinavAdi.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboSinavAdi.Name = "ComboSinavAdi"
        Me.ComboSinavAdi.Size = New System.Drawing.Size(254, 21)
        Me.ComboSinavAdi.TabIndex = 5
        '
        'ComboDonem
        '
        Me.ComboDonem.FormattingEnabled = True
        Me.ComboDonem.Location = New System.Drawing.Point(158, 63)
        Me.ComboDonem.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboDonem.Name = "ComboDonem"
        Me.ComboDonem.Size = New System.Drawing.Size(254, 21)
        Me.ComboDonem.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(28, 136)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(133, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Komisyon Başkanı Görevi :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(28, 114)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Komisyon Başkanı :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(28, 89)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Sınav Adı :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 65)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Dönem :"
        '
        'TxtOgretimYili
        '
        Me.TxtOgretimYili.Location = New System.Drawing.Point(158, 38)
        Me.TxtOgretimYili.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtOgretimYili.Name = "TxtOgretimYili"
        Me.TxtOgretimYili.Size = New System.Drawing.Size(254, 20)
        Me.TxtOgretimYili.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(28, 41)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Öğretim Yılı :"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Bisque
        Me.TabPage4.Controls.Add(Me.TxtDuzenleyenUnvan)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.TxtDuzenleyen)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage4.Size = New System.Drawing.Size(449, 191)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "DÜZENLEYEN"
        '
        'TxtDuzenleyenUnvan
        '
        Me.TxtDuzenleyenUnvan.Location = New System.Drawing.Point(156, 89)
        Me.TxtDuzenleyenUnvan.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtDuzenleyenUnvan.Name = "TxtDuzenleyenUnvan"
        Me.TxtDuzenleyenUnvan.Size = New System.Drawing.Size(217, 20)
        Me.TxtDuzenleyenUnvan.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(26, 92)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Düzenleyen Ünvan :"
        '
        'TxtDuzenleyen
        '
        Me.TxtDuzenleyen.Location = New System.Drawing.Point(156, 67)
        Me.TxtDuzenleyen.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtDuzenleyen.Name = "TxtDuzenleyen"
        Me.TxtDuzenleyen.Size = New System.Drawing.Size(217, 20)
        Me.TxtDuzenleyen.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(26, 69)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Düzenleyen Ad Soyad :"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Bisque
        Me.TabPage5.Controls.Add(Me.TxtEkdersSaat)
        Me.TabPage5.Controls.Add(Me.Label17)
        Me.TabPage5.Controls.Add(Me.TxtKaymakam)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.TxtMEM)
        Me.TabPage5.Controls.Add(Me.Label14)
        Me.TabPage5.Controls.Add(Me.Txtilçeadi)
        Me.TabPage5.Controls.Add(Me.Label16)
        Me.TabPage5.Controls.Add(Me.TxtŞubeMüdürü)
        Me.TabPage5.Controls.Add(Me.Label15)
        Me.TabPage5.Location = New System.Drawing.Point(4, 30)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(449, 183)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "ÜCRET ONAYI"
        '
        'TxtEkdersSaat
        '
        Me.TxtEkdersSaat.Location = New System.Drawing.Point(194, 144)
        Me.TxtEkdersSaat.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtEkdersSaat.Name = "TxtEkdersSaat"
        Me.TxtEkdersSaat.Size = New System.Drawing.Size(64, 20)
        Me.TxtEkdersSaat.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(44, 146)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(146, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Bir görevin ekders saat sayısı:"
        '
        'TxtKaymakam
        '
        Me.TxtKaymakam.Location = New System.Drawing.Point(165, 109)
        Me.TxtKaymakam.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtKaymakam.Name = "TxtKaymakam"
        Me.TxtKaymakam.Size = New System.Drawing.Size(214, 20)
        Me.TxtKaymakam.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(44, 111)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 13)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Kaymakam:"
        '
        'TxtMEM
        '
        Me.TxtMEM.Location = New System.Drawing.Point(165, 86)
        Me.TxtMEM.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtMEM.Name = "TxtMEM"
        Me.TxtMEM.Size = New System.Drawing.Size(214, 20)
        Me.TxtMEM.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(44, 89)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "İlçe Milli Eğitim Müdürü:"
        '
        'Txtilçeadi
        '
        Me.Txtilçeadi.Location = New System.Drawing.Point(165, 39)
        Me.Txtilçeadi.Margin = New System.Windows.Forms.Padding(2)
        Me.Txtilçeadi.Name = "Txtilçeadi"
        Me.Txtilçeadi.Size = New System.Drawing.Size(214, 20)
        Me.Txtilçeadi.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(44, 42)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "İlçe Adı:"
        '
        'TxtŞubeMüdürü
        '
        Me.TxtŞubeMüdürü.Location = New System.Drawing.Point(165, 63)
        Me.TxtŞubeMüdürü.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtŞubeMüdürü.Name = "TxtŞubeMüdürü"
        Me.TxtŞubeMüdürü.Size = New System.Drawing.Size(214, 20)
        Me.TxtŞubeMüdürü.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(44, 66)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Şube Müdürü:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 234)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(461, 52)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button2.Location = New System.Drawing.Point(334, 4)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(118, 39)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "KAPAT"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.Location = New System.Drawing.Point(212, 4)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(118, 39)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "KAYDET"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Frm101Kurum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Bisque
        Me.ClientSize = New System.Drawing.Size(461, 286)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm101Kurum"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "KURUM BİLGİLERİ"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TxtMudur As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Txtil As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtKurumKodu As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtKurumAdi As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TxtAntet As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents TxtKomBaskaniGorev As TextBox
    Friend WithEvents TxtKomBaskani As TextBox
    Friend WithEvents ComboSinavAdi As ComboBox
    Friend WithEvents ComboDonem As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtOgretimYili As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtDuzenleyenUnvan As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TxtDuzenleyen As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TxtEkdersSaat As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents TxtKaymakam As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TxtMEM As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Txtilçeadi As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents TxtŞubeMüdürü As TextBox
    Friend WithEvents Label15 As Label
End Class
