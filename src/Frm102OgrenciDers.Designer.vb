<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm102OgrenciDers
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
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnYeni = New System.Windows.Forms.Button()
        Me.BtnDüzenle = New System.Windows.Forms.Button()
        Me.BtnÖgrDegistir = New System.Windows.Forms.Button()
        Me.BtnDersDegistir = New System.Windows.Forms.Button()
        Me.BtnSil = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnExcel = New System.Windows.Forms.Button()
        Me.BtnTopluDers = New System.Windows.Forms.Button()
        Me.BtnSinavTuru = New System.Windows.Forms.Button()
        Me.BtnDersGruplari = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CBoxSecim = New System.Windows.Forms.CheckBox()
        Me.GridÖgrenciler = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GridÖgrenciler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnYeni)
        Me.GroupBox1.Controls.Add(Me.BtnDüzenle)
        Me.GroupBox1.Controls.Add(Me.BtnÖgrDegistir)
        Me.GroupBox1.Controls.Add(Me.BtnDersDegistir)
        Me.GroupBox1.Controls.Add(Me.BtnSil)
        Me.GroupBox1.Controls.Add(Me.BtnKapat)
        Me.GroupBox1.Controls.Add(Me.BtnExcel)
        Me.GroupBox1.Controls.Add(Me.BtnTopluDers)
        Me.GroupBox1.Controls.Add(Me.BtnSinavTuru)
        Me.GroupBox1.Controls.Add(Me.BtnDersGruplari)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(984, 111)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'BtnYeni
        '
        Me.BtnYeni.Location = New System.Drawing.Point(11, 17)
        Me.BtnYeni.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnYeni.Name = "BtnYeni"
        Me.BtnYeni.Size = New System.Drawing.Size(150, 38)
        Me.BtnYeni.TabIndex = 0
        Me.BtnYeni.Text = "YENİ"
        Me.BtnYeni.UseVisualStyleBackColor = True
        '
        'BtnDüzenle
        '
        Me.BtnDüzenle.Enabled = False
        Me.BtnDüzenle.Location = New System.Drawing.Point(165, 17)
        Me.BtnDüzenle.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnDüzenle.Name = "BtnDüzenle"
        Me.BtnDüzenle.Size = New System.Drawing.Size(150, 38)
        Me.BtnDüzenle.TabIndex = 1
        Me.BtnDüzenle.Text = "DÜZENLE"
        Me.BtnDüzenle.UseVisualStyleBackColor = True
        '
        'BtnÖgrDegistir
        '
        Me.BtnÖgrDegistir.Enabled = False
        Me.BtnÖgrDegistir.Location = New System.Drawing.Point(319, 17)
        Me.BtnÖgrDegistir.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnÖgrDegistir.Name = "BtnÖgrDegistir"
        Me.BtnÖgrDegistir.Size = New System.Drawing.Size(170, 38)
        Me.BtnÖgrDegistir.TabIndex = 2
        Me.BtnÖgrDegistir.Text = "ÖĞRENCİ DEĞİŞTİR ..."
        Me.BtnÖgrDegistir.UseVisualStyleBackColor = True
        '
        'BtnDersDegistir
        '
        Me.BtnDersDegistir.Enabled = False
        Me.BtnDersDegistir.Location = New System.Drawing.Point(493, 17)
        Me.BtnDersDegistir.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnDersDegistir.Name = "BtnDersDegistir"
        Me.BtnDersDegistir.Size = New System.Drawing.Size(170, 38)
        Me.BtnDersDegistir.TabIndex = 3
        Me.BtnDersDegistir.Text = "DERS DEĞİŞTİR ..."
        Me.BtnDersDegistir.UseVisualStyleBackColor = True
        '
        'BtnSil
        '
        Me.BtnSil.Enabled = False
        Me.BtnSil.Location = New System.Drawing.Point(667, 17)
        Me.BtnSil.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Size = New System.Drawing.Size(150, 38)
        Me.BtnSil.TabIndex = 4
        Me.BtnSil.Text = "SİL"
        Me.BtnSil.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.Location = New System.Drawing.Point(821, 17)
        Me.BtnKapat.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(150, 38)
        Me.BtnKapat.TabIndex = 5
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'BtnExcel
        '
        Me.BtnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnExcel.Location = New System.Drawing.Point(11, 59)
        Me.BtnExcel.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(234, 38)
        Me.BtnExcel.TabIndex = 6
        Me.BtnExcel.Text = "EXCEL' DEN ÖĞRENCİ AL ..."
        Me.BtnExcel.UseVisualStyleBackColor = True
        '
        'BtnTopluDers
        '
        Me.BtnTopluDers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnTopluDers.Location = New System.Drawing.Point(249, 59)
        Me.BtnTopluDers.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnTopluDers.Name = "BtnTopluDers"
        Me.BtnTopluDers.Size = New System.Drawing.Size(240, 38)
        Me.BtnTopluDers.TabIndex = 7
        Me.BtnTopluDers.Text = "TOPLU DERS DEĞİŞTİRME ..."
        Me.BtnTopluDers.UseVisualStyleBackColor = True
        '
        'BtnSinavTuru
        '
        Me.BtnSinavTuru.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSinavTuru.Location = New System.Drawing.Point(493, 59)
        Me.BtnSinavTuru.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSinavTuru.Name = "BtnSinavTuru"
        Me.BtnSinavTuru.Size = New System.Drawing.Size(240, 38)
        Me.BtnSinavTuru.TabIndex = 8
        Me.BtnSinavTuru.Text = "SINAV TÜRÜ DEĞİŞTİR ..."
        Me.BtnSinavTuru.UseVisualStyleBackColor = True
        '
        'BtnDersGruplari
        '
        Me.BtnDersGruplari.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnDersGruplari.Location = New System.Drawing.Point(737, 59)
        Me.BtnDersGruplari.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnDersGruplari.Name = "BtnDersGruplari"
        Me.BtnDersGruplari.Size = New System.Drawing.Size(234, 38)
        Me.BtnDersGruplari.TabIndex = 9
        Me.BtnDersGruplari.Text = "MESEM DERS GRUPLARI ..."
        Me.BtnDersGruplari.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CBoxSecim)
        Me.GroupBox4.Controls.Add(Me.GridÖgrenciler)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(0, 111)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(984, 450)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ÖĞRENCİLER"
        '
        'CBoxSecim
        '
        Me.CBoxSecim.BackColor = System.Drawing.Color.LightSalmon
        Me.CBoxSecim.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBoxSecim.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxSecim.Location = New System.Drawing.Point(49, 62)
        Me.CBoxSecim.Margin = New System.Windows.Forms.Padding(2)
        Me.CBoxSecim.Name = "CBoxSecim"
        Me.CBoxSecim.Size = New System.Drawing.Size(38, 35)
        Me.CBoxSecim.TabIndex = 5
        Me.CBoxSecim.Text = "SEÇ"
        Me.CBoxSecim.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CBoxSecim.UseVisualStyleBackColor = False
        '
        'GridÖgrenciler
        '
        Me.GridÖgrenciler.AllowUserToAddRows = False
        Me.GridÖgrenciler.AllowUserToDeleteRows = False
        Me.GridÖgrenciler.AllowUserToResizeRows = False
        Me.GridÖgrenciler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSalmon
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgrenciler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridÖgrenciler.ColumnHeadersHeight = 44
        Me.GridÖgrenciler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13})
        Me.GridÖgrenciler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖgrenciler.EnableHeadersVisualStyles = False
        Me.GridÖgrenciler.Location = New System.Drawing.Point(2, 14)
        Me.GridÖgrenciler.Name = "GridÖgrenciler"
        Me.GridÖgrenciler.ReadOnly = True
        Me.GridÖgrenciler.RowHeadersVisible = False
        Me.GridÖgrenciler.RowTemplate.Height = 30
        Me.GridÖgrenciler.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridÖgrenciler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridÖgrenciler.Size = New System.Drawing.Size(980, 434)
        Me.GridÖgrenciler.TabIndex = 4
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.HeaderText = "SIRA"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 44
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.HeaderText = "SEÇ"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 44
        '
        'Column3
        '
        Me.Column3.FillWeight = 50.0!
        Me.Column3.HeaderText = "SINIF"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.FillWeight = 44.0!
        Me.Column4.HeaderText = "OKUL NO"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.FillWeight = 140.0!
        Me.Column5.HeaderText = "AD SOYAD"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.FillWeight = 50.0!
        Me.Column6.HeaderText = "SEVİYE"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.FillWeight = 160.0!
        Me.Column7.HeaderText = "DERS"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.FillWeight = 66.0!
        Me.Column8.HeaderText = "SINAV TÜRÜ"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.FillWeight = 66.0!
        Me.Column9.HeaderText = "SINAV ADI"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column10
        '
        Me.Column10.FillWeight = 44.0!
        Me.Column10.HeaderText = "SINAV KODU"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.FillWeight = 60.0!
        Me.Column11.HeaderText = "SINAV TARİHİ"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'Column12
        '
        Me.Column12.FillWeight = 60.0!
        Me.Column12.HeaderText = "SINAV GÜNÜ"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column13
        '
        Me.Column13.FillWeight = 50.0!
        Me.Column13.HeaderText = "SINAV SAATİ"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        '
        'Frm102OgrenciDers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FloralWhite
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1000, 600)
        Me.Name = "Frm102OgrenciDers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ÖĞRENCİ VE DERS GİRİŞİ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.GridÖgrenciler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    Friend WithEvents BtnYeni As Windows.Forms.Button
    Friend WithEvents BtnDüzenle As Windows.Forms.Button
    Friend WithEvents BtnÖgrDegistir As Windows.Forms.Button
    Friend WithEvents BtnDersDegistir As Windows.Forms.Button
    Friend WithEvents BtnSil As Windows.Forms.Button
    Friend WithEvents BtnKapat As Windows.Forms.Button
    Friend WithEvents BtnExcel As Windows.Forms.Button
    Friend WithEvents BtnTopluDers As Windows.Forms.Button
    Friend WithEvents BtnSinavTuru As Windows.Forms.Button
    Friend WithEvents BtnDersGruplari As Windows.Forms.Button
    Friend WithEvents GroupBox4 As Windows.Forms.GroupBox
    Friend WithEvents GridÖgrenciler As Windows.Forms.DataGridView
    Friend WithEvents CBoxSecim As Windows.Forms.CheckBox
    Friend WithEvents Column1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As Windows.Forms.DataGridViewTextBoxColumn
End Class
