<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm104TarihGirisi
    Inherits System.Windows.Forms.Form

    'Form esas sınıfı üzerinden dalındırma yapıyor.Yapıncı kod, bileşen listesini temizlemek için 
    'kullanılıyor.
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

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gerekli
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnDüzenle = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnSil = New System.Windows.Forms.Button()
        Me.BtnYeni = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CBoxSeç = New System.Windows.Forms.CheckBox()
        Me.ComboSinavSayisi = New System.Windows.Forms.ComboBox()
        Me.ComboOtoDgt = New System.Windows.Forms.ComboBox()
        Me.GrdTarih = New System.Windows.Forms.DataGridView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SIRA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sec = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.KOD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TARİH1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GÜN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SAAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sıralama = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GrdTarih, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(754, 166)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtnDüzenle)
        Me.GroupBox2.Controls.Add(Me.BtnKapat)
        Me.GroupBox2.Controls.Add(Me.BtnSil)
        Me.GroupBox2.Controls.Add(Me.BtnYeni)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(748, 70)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'BtnDüzenle
        '
        Me.BtnDüzenle.BackColor = System.Drawing.Color.White
        Me.BtnDüzenle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnDüzenle.Location = New System.Drawing.Point(193, 19)
        Me.BtnDüzenle.Name = "BtnDüzenle"
        Me.BtnDüzenle.Size = New System.Drawing.Size(178, 34)
        Me.BtnDüzenle.TabIndex = 16
        Me.BtnDüzenle.Text = "DÜZENLE"
        Me.BtnDüzenle.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.BackColor = System.Drawing.Color.White
        Me.BtnKapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKapat.Location = New System.Drawing.Point(561, 19)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(178, 34)
        Me.BtnKapat.TabIndex = 15
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'BtnSil
        '
        Me.BtnSil.BackColor = System.Drawing.Color.White
        Me.BtnSil.Enabled = False
        Me.BtnSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSil.Location = New System.Drawing.Point(377, 19)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Size = New System.Drawing.Size(178, 34)
        Me.BtnSil.TabIndex = 14
        Me.BtnSil.Text = "SİL"
        Me.BtnSil.UseVisualStyleBackColor = True
        '
        'BtnYeni
        '
        Me.BtnYeni.BackColor = System.Drawing.Color.White
        Me.BtnYeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnYeni.Location = New System.Drawing.Point(9, 19)
        Me.BtnYeni.Name = "BtnYeni"
        Me.BtnYeni.Size = New System.Drawing.Size(178, 34)
        Me.BtnYeni.TabIndex = 12
        Me.BtnYeni.Text = "YENİ"
        Me.BtnYeni.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Text2)
        Me.GroupBox3.Controls.Add(Me.Text1)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(3, 86)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(748, 77)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Yapılacak Sınav Sayısı"
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(352, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(393, 58)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "(Program tarafından otomatik hazırlanacak sınavların sayısı yapacağınız sınav say" & _
    "ısına eşit yada büyük olmalıdır.)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Text2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Text2.Location = New System.Drawing.Point(193, 27)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(46, 20)
        Me.Text2.TabIndex = 16
        Me.Text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Text1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Text1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Text1.Location = New System.Drawing.Point(193, 49)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(46, 20)
        Me.Text1.TabIndex = 15
        Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(178, 20)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Toplam Sınav Sayısı:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(178, 20)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Otomatik Yapılacak Sınav Sayısı:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CBoxSeç)
        Me.GroupBox4.Controls.Add(Me.ComboSinavSayisi)
        Me.GroupBox4.Controls.Add(Me.ComboOtoDgt)
        Me.GroupBox4.Controls.Add(Me.GrdTarih)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(0, 166)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(754, 295)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "SINAV TARİHLERİ VE SAATLERİ"
        '
        'CBoxSeç
        '
        Me.CBoxSeç.BackColor = System.Drawing.Color.LightCoral
        Me.CBoxSeç.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBoxSeç.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxSeç.Location = New System.Drawing.Point(58, 89)
        Me.CBoxSeç.Name = "CBoxSeç"
        Me.CBoxSeç.Size = New System.Drawing.Size(47, 53)
        Me.CBoxSeç.TabIndex = 11
        Me.CBoxSeç.Text = "SEÇ"
        Me.CBoxSeç.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CBoxSeç.UseVisualStyleBackColor = False
        Me.CBoxSeç.Visible = False
        '
        'ComboSinavSayisi
        '
        Me.ComboSinavSayisi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSinavSayisi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ComboSinavSayisi.FormattingEnabled = True
        Me.ComboSinavSayisi.Location = New System.Drawing.Point(652, 95)
        Me.ComboSinavSayisi.Name = "ComboSinavSayisi"
        Me.ComboSinavSayisi.Size = New System.Drawing.Size(70, 23)
        Me.ComboSinavSayisi.TabIndex = 10
        '
        'ComboOtoDgt
        '
        Me.ComboOtoDgt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboOtoDgt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ComboOtoDgt.FormattingEnabled = True
        Me.ComboOtoDgt.Location = New System.Drawing.Point(586, 95)
        Me.ComboOtoDgt.Name = "ComboOtoDgt"
        Me.ComboOtoDgt.Size = New System.Drawing.Size(60, 23)
        Me.ComboOtoDgt.TabIndex = 10
        '
        'GrdTarih
        '
        Me.GrdTarih.AllowUserToAddRows = False
        Me.GrdTarih.AllowUserToDeleteRows = False
        Me.GrdTarih.AllowUserToResizeColumns = False
        Me.GrdTarih.AllowUserToResizeRows = False
        Me.GrdTarih.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightCoral
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdTarih.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GrdTarih.ColumnHeadersHeight = 64
        Me.GrdTarih.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SIRA, Me.sec, Me.KOD, Me.TARİH1, Me.GÜN, Me.SAAT, Me.Column3, Me.Column4, Me.sıralama})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdTarih.DefaultCellStyle = DataGridViewCellStyle6
        Me.GrdTarih.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdTarih.EnableHeadersVisualStyles = False
        Me.GrdTarih.Location = New System.Drawing.Point(3, 16)
        Me.GrdTarih.MultiSelect = False
        Me.GrdTarih.Name = "GrdTarih"
        Me.GrdTarih.ReadOnly = True
        Me.GrdTarih.RowHeadersVisible = False
        Me.GrdTarih.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GrdTarih.RowTemplate.Height = 33
        Me.GrdTarih.RowTemplate.ReadOnly = True
        Me.GrdTarih.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdTarih.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdTarih.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrdTarih.ShowEditingIcon = False
        Me.GrdTarih.Size = New System.Drawing.Size(748, 276)
        Me.GrdTarih.TabIndex = 1
        '
        'SIRA
        '
        Me.SIRA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.SIRA.FillWeight = 29.10321!
        Me.SIRA.Frozen = True
        Me.SIRA.HeaderText = "SIRA"
        Me.SIRA.Name = "SIRA"
        Me.SIRA.ReadOnly = True
        Me.SIRA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SIRA.Width = 44
        '
        'sec
        '
        Me.sec.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.sec.FillWeight = 30.0!
        Me.sec.HeaderText = "SEÇ"
        Me.sec.Name = "sec"
        Me.sec.ReadOnly = True
        '
        'KOD
        '
        Me.KOD.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.KOD.FillWeight = 38.80429!
        Me.KOD.HeaderText = "SINAV KODU"
        Me.KOD.Name = "KOD"
        Me.KOD.ReadOnly = True
        '
        'TARİH1
        '
        Me.TARİH1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.TARİH1.FillWeight = 90.0!
        Me.TARİH1.HeaderText = "SINAV TARİHİ"
        Me.TARİH1.Name = "TARİH1"
        Me.TARİH1.ReadOnly = True
        '
        'GÜN
        '
        Me.GÜN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.GÜN.FillWeight = 50.0!
        Me.GÜN.HeaderText = "SINAV GÜNÜ"
        Me.GÜN.Name = "GÜN"
        Me.GÜN.ReadOnly = True
        '
        'SAAT
        '
        Me.SAAT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.SAAT.FillWeight = 50.0!
        Me.SAAT.HeaderText = "SINAV SAATİ"
        Me.SAAT.Name = "SAAT"
        Me.SAAT.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.FillWeight = 50.0!
        Me.Column3.HeaderText = "OTOMATİK DAĞITIM"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.FillWeight = 40.0!
        Me.Column4.HeaderText = "MAX SINAV SAY"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'sıralama
        '
        Me.sıralama.HeaderText = "sıralama"
        Me.sıralama.Name = "sıralama"
        Me.sıralama.ReadOnly = True
        Me.sıralama.Visible = False
        '
        'Frm104TarihGirisi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.ClientSize = New System.Drawing.Size(754, 461)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(770, 500)
        Me.Name = "Frm104TarihGirisi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SINAV TARİHİLERİ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.GrdTarih, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnKapat As System.Windows.Forms.Button
    Friend WithEvents BtnSil As System.Windows.Forms.Button
    Friend WithEvents BtnYeni As System.Windows.Forms.Button
    Friend WithEvents Text2 As System.Windows.Forms.TextBox
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ComboOtoDgt As System.Windows.Forms.ComboBox
    Friend WithEvents ComboSinavSayisi As System.Windows.Forms.ComboBox
    Friend WithEvents BtnDüzenle As System.Windows.Forms.Button
    Public WithEvents GrdTarih As System.Windows.Forms.DataGridView
    Friend WithEvents CBoxSeç As System.Windows.Forms.CheckBox
    Friend WithEvents SIRA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sec As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents KOD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TARİH1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GÜN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SAAT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sıralama As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
