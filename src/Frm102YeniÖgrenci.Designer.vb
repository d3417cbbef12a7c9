<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm102YeniÖgrenci
    Inherits System.Windows.Forms.Form

    'Form, bileşen listesini temizlemek için geçersiz kılar.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtSınavSaati = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtSınavGünü = New System.Windows.Forms.TextBox()
        Me.TxtSınavTarihi = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtSınavKodu = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CBsinavadi = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CBsinavturu = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CBdersadi = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CBseviye = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CBsinif = New System.Windows.Forms.ComboBox()
        Me.TxtAdSoyad = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtOkulno = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TxtSınavSaati)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.TxtSınavGünü)
        Me.GroupBox3.Controls.Add(Me.TxtSınavTarihi)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.TxtSınavKodu)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.CBsinavadi)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.CBsinavturu)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.CBdersadi)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.CBseviye)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 98)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(395, 213)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Sınava gireceği ders billgileri"
        '
        'TxtSınavSaati
        '
        Me.TxtSınavSaati.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSınavSaati.Enabled = False
        Me.TxtSınavSaati.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtSınavSaati.Location = New System.Drawing.Point(94, 177)
        Me.TxtSınavSaati.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSınavSaati.Name = "TxtSınavSaati"
        Me.TxtSınavSaati.Size = New System.Drawing.Size(144, 19)
        Me.TxtSınavSaati.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.Location = New System.Drawing.Point(7, 181)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 13)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Sınav Saati :"
        '
        'TxtSınavGünü
        '
        Me.TxtSınavGünü.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSınavGünü.Enabled = False
        Me.TxtSınavGünü.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtSınavGünü.Location = New System.Drawing.Point(243, 154)
        Me.TxtSınavGünü.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSınavGünü.Name = "TxtSınavGünü"
        Me.TxtSınavGünü.Size = New System.Drawing.Size(136, 19)
        Me.TxtSınavGünü.TabIndex = 10
        '
        'TxtSınavTarihi
        '
        Me.TxtSınavTarihi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSınavTarihi.Enabled = False
        Me.TxtSınavTarihi.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtSınavTarihi.Location = New System.Drawing.Point(94, 154)
        Me.TxtSınavTarihi.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSınavTarihi.Name = "TxtSınavTarihi"
        Me.TxtSınavTarihi.Size = New System.Drawing.Size(144, 19)
        Me.TxtSınavTarihi.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 158)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Sınav Tarihi :"
        '
        'TxtSınavKodu
        '
        Me.TxtSınavKodu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSınavKodu.Enabled = False
        Me.TxtSınavKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtSınavKodu.Location = New System.Drawing.Point(94, 131)
        Me.TxtSınavKodu.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSınavKodu.Name = "TxtSınavKodu"
        Me.TxtSınavKodu.Size = New System.Drawing.Size(144, 19)
        Me.TxtSınavKodu.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 135)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Sınav Kodu :"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(9, 15)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(254, 16)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "(Her dersi ayrı ayrı kayıt edin.)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CBsinavadi
        '
        Me.CBsinavadi.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBsinavadi.FormattingEnabled = True
        Me.CBsinavadi.Location = New System.Drawing.Point(94, 106)
        Me.CBsinavadi.Margin = New System.Windows.Forms.Padding(2)
        Me.CBsinavadi.Name = "CBsinavadi"
        Me.CBsinavadi.Size = New System.Drawing.Size(285, 21)
        Me.CBsinavadi.Sorted = True
        Me.CBsinavadi.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 109)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Sınav Adı :"
        '
        'CBsinavturu
        '
        Me.CBsinavturu.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBsinavturu.FormattingEnabled = True
        Me.CBsinavturu.Location = New System.Drawing.Point(94, 82)
        Me.CBsinavturu.Margin = New System.Windows.Forms.Padding(2)
        Me.CBsinavturu.Name = "CBsinavturu"
        Me.CBsinavturu.Size = New System.Drawing.Size(285, 21)
        Me.CBsinavturu.Sorted = True
        Me.CBsinavturu.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 84)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Sınav Türü :"
        '
        'CBdersadi
        '
        Me.CBdersadi.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBdersadi.FormattingEnabled = True
        Me.CBdersadi.Location = New System.Drawing.Point(94, 58)
        Me.CBdersadi.Margin = New System.Windows.Forms.Padding(2)
        Me.CBdersadi.Name = "CBdersadi"
        Me.CBdersadi.Size = New System.Drawing.Size(285, 21)
        Me.CBdersadi.Sorted = True
        Me.CBdersadi.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 60)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Ders Adı :"
        '
        'CBseviye
        '
        Me.CBseviye.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBseviye.FormattingEnabled = True
        Me.CBseviye.Location = New System.Drawing.Point(94, 33)
        Me.CBseviye.Margin = New System.Windows.Forms.Padding(2)
        Me.CBseviye.Name = "CBseviye"
        Me.CBseviye.Size = New System.Drawing.Size(144, 21)
        Me.CBseviye.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 36)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Ders Seviyesi :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CBsinif)
        Me.GroupBox2.Controls.Add(Me.TxtAdSoyad)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TxtOkulno)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(395, 98)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Öğrenci"
        '
        'CBsinif
        '
        Me.CBsinif.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBsinif.FormattingEnabled = True
        Me.CBsinif.Location = New System.Drawing.Point(94, 22)
        Me.CBsinif.Margin = New System.Windows.Forms.Padding(2)
        Me.CBsinif.Name = "CBsinif"
        Me.CBsinif.Size = New System.Drawing.Size(285, 21)
        Me.CBsinif.TabIndex = 1
        '
        'TxtAdSoyad
        '
        Me.TxtAdSoyad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAdSoyad.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAdSoyad.Location = New System.Drawing.Point(94, 67)
        Me.TxtAdSoyad.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtAdSoyad.Name = "TxtAdSoyad"
        Me.TxtAdSoyad.Size = New System.Drawing.Size(285, 19)
        Me.TxtAdSoyad.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 71)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Ad Soyad :"
        '
        'TxtOkulno
        '
        Me.TxtOkulno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOkulno.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtOkulno.Location = New System.Drawing.Point(94, 45)
        Me.TxtOkulno.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtOkulno.Name = "TxtOkulno"
        Me.TxtOkulno.Size = New System.Drawing.Size(285, 19)
        Me.TxtOkulno.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 48)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Okul No :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sınıf :"
        '
        'BtnKaydet
        '
        Me.BtnKaydet.Location = New System.Drawing.Point(94, 315)
        Me.BtnKaydet.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Size = New System.Drawing.Size(144, 34)
        Me.BtnKaydet.TabIndex = 12
        Me.BtnKaydet.Text = "KAYDET / DEĞİŞTİR"
        Me.BtnKaydet.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.Location = New System.Drawing.Point(243, 315)
        Me.BtnKapat.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(135, 34)
        Me.BtnKapat.TabIndex = 0
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'Frm102YeniÖgrenci
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ClientSize = New System.Drawing.Size(395, 360)
        Me.Controls.Add(Me.BtnKapat)
        Me.Controls.Add(Me.BtnKaydet)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm102YeniÖgrenci"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "YENİ ÖĞRENCİ EKLE"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TxtSınavSaati As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TxtSınavGünü As TextBox
    Friend WithEvents TxtSınavTarihi As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TxtSınavKodu As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents CBsinavadi As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents CBsinavturu As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CBdersadi As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CBseviye As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents CBsinif As ComboBox
    Friend WithEvents TxtAdSoyad As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtOkulno As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnKaydet As Button
    Friend WithEvents BtnKapat As Button
End Class
