<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm108SinavSalonuAtama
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CBoxSalonSec = New System.Windows.Forms.CheckBox()
        Me.GridSalonlar = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnSalonSil = New System.Windows.Forms.Button()
        Me.BtnSalonEkle = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CboxDersSec = New System.Windows.Forms.CheckBox()
        Me.GridDers = New System.Windows.Forms.DataGridView()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnSil = New System.Windows.Forms.Button()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridSalonlar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.GridDers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(310, 450)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sınav Salonları"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CBoxSalonSec)
        Me.GroupBox3.Controls.Add(Me.GridSalonlar)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 69)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(304, 378)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'CBoxSalonSec
        '
        Me.CBoxSalonSec.BackColor = System.Drawing.Color.PaleVioletRed
        Me.CBoxSalonSec.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBoxSalonSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxSalonSec.Location = New System.Drawing.Point(41, 72)
        Me.CBoxSalonSec.Name = "CBoxSalonSec"
        Me.CBoxSalonSec.Size = New System.Drawing.Size(51, 36)
        Me.CBoxSalonSec.TabIndex = 1
        Me.CBoxSalonSec.Text = "SEÇ"
        Me.CBoxSalonSec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CBoxSalonSec.UseVisualStyleBackColor = False
        Me.CBoxSalonSec.Visible = False
        '
        'GridSalonlar
        '
        Me.GridSalonlar.AllowUserToAddRows = False
        Me.GridSalonlar.AllowUserToDeleteRows = False
        Me.GridSalonlar.AllowUserToResizeColumns = False
        Me.GridSalonlar.AllowUserToResizeRows = False
        Me.GridSalonlar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.PaleVioletRed
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridSalonlar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridSalonlar.ColumnHeadersHeight = 44
        Me.GridSalonlar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridSalonlar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.GridSalonlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSalonlar.EnableHeadersVisualStyles = False
        Me.GridSalonlar.Location = New System.Drawing.Point(3, 16)
        Me.GridSalonlar.Name = "GridSalonlar"
        Me.GridSalonlar.ReadOnly = True
        Me.GridSalonlar.RowHeadersVisible = False
        Me.GridSalonlar.RowTemplate.Height = 30
        Me.GridSalonlar.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridSalonlar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridSalonlar.Size = New System.Drawing.Size(298, 359)
        Me.GridSalonlar.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.FillWeight = 20.0!
        Me.Column1.HeaderText = "SR"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.FillWeight = 20.0!
        Me.Column2.HeaderText = "SEÇ"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 36
        '
        'Column3
        '
        Me.Column3.HeaderText = "SINAV SALONU"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.FillWeight = 40.0!
        Me.Column4.HeaderText = "KAPASİTE"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtnSalonSil)
        Me.GroupBox2.Controls.Add(Me.BtnSalonEkle)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(304, 53)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'BtnSalonSil
        '
        Me.BtnSalonSil.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSalonSil.Enabled = False
        Me.BtnSalonSil.Location = New System.Drawing.Point(123, 16)
        Me.BtnSalonSil.Name = "BtnSalonSil"
        Me.BtnSalonSil.Size = New System.Drawing.Size(163, 34)
        Me.BtnSalonSil.TabIndex = 1
        Me.BtnSalonSil.Text = "SALONU LİSTEDEN ÇIKAR"
        Me.BtnSalonSil.UseVisualStyleBackColor = True
        '
        'BtnSalonEkle
        '
        Me.BtnSalonEkle.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSalonEkle.Location = New System.Drawing.Point(3, 16)
        Me.BtnSalonEkle.Name = "BtnSalonEkle"
        Me.BtnSalonEkle.Size = New System.Drawing.Size(120, 34)
        Me.BtnSalonEkle.TabIndex = 0
        Me.BtnSalonEkle.Text = "YENİ SALON EKLE"
        Me.BtnSalonEkle.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox6)
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(310, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(846, 450)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sınav yapılacak dersler"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CboxDersSec)
        Me.GroupBox6.Controls.Add(Me.GridDers)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(3, 72)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(840, 375)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        '
        'CboxDersSec
        '
        Me.CboxDersSec.BackColor = System.Drawing.Color.PaleVioletRed
        Me.CboxDersSec.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CboxDersSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CboxDersSec.Location = New System.Drawing.Point(34, 72)
        Me.CboxDersSec.Name = "CboxDersSec"
        Me.CboxDersSec.Size = New System.Drawing.Size(54, 36)
        Me.CboxDersSec.TabIndex = 1
        Me.CboxDersSec.Text = "SEÇ"
        Me.CboxDersSec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CboxDersSec.UseVisualStyleBackColor = False
        '
        'GridDers
        '
        Me.GridDers.AllowUserToAddRows = False
        Me.GridDers.AllowUserToDeleteRows = False
        Me.GridDers.AllowUserToResizeColumns = False
        Me.GridDers.AllowUserToResizeRows = False
        Me.GridDers.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.PaleVioletRed
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.GridDers.ColumnHeadersHeight = 44
        Me.GridDers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridDers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewCheckBoxColumn1, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column14, Me.Column15, Me.Column12, Me.Column13})
        Me.GridDers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDers.EnableHeadersVisualStyles = False
        Me.GridDers.Location = New System.Drawing.Point(3, 16)
        Me.GridDers.Name = "GridDers"
        Me.GridDers.ReadOnly = True
        Me.GridDers.RowHeadersVisible = False
        Me.GridDers.RowHeadersWidth = 33
        Me.GridDers.RowTemplate.Height = 33
        Me.GridDers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridDers.Size = New System.Drawing.Size(834, 356)
        Me.GridDers.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.BtnKapat)
        Me.GroupBox5.Controls.Add(Me.BtnSil)
        Me.GroupBox5.Controls.Add(Me.BtnKaydet)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(840, 56)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        '
        'BtnKapat
        '
        Me.BtnKapat.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnKapat.Location = New System.Drawing.Point(231, 16)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(114, 37)
        Me.BtnKapat.TabIndex = 1
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'BtnSil
        '
        Me.BtnSil.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSil.Location = New System.Drawing.Point(117, 16)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Size = New System.Drawing.Size(114, 37)
        Me.BtnSil.TabIndex = 1
        Me.BtnSil.Text = "SİL"
        Me.BtnSil.UseVisualStyleBackColor = True
        '
        'BtnKaydet
        '
        Me.BtnKaydet.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnKaydet.Location = New System.Drawing.Point(3, 16)
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Size = New System.Drawing.Size(114, 37)
        Me.BtnKaydet.TabIndex = 0
        Me.BtnKaydet.Text = "KAYDET"
        Me.BtnKaydet.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.FillWeight = 14.02939!
        Me.DataGridViewTextBoxColumn1.HeaderText = "SR"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 38
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewCheckBoxColumn1.FillWeight = 14.02939!
        Me.DataGridViewCheckBoxColumn1.HeaderText = "SEÇ"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        Me.DataGridViewCheckBoxColumn1.Width = 36
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column5.FillWeight = 50.0!
        Me.Column5.HeaderText = "SINAV TARİHİ"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 77
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column6.FillWeight = 152.993!
        Me.Column6.HeaderText = "SINAV GÜNÜ"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 61
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column7.FillWeight = 24.55144!
        Me.Column7.HeaderText = "SINAV SAATİ"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 61
        '
        'Column8
        '
        Me.Column8.FillWeight = 70.14697!
        Me.Column8.HeaderText = "DERS ADI"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column9.FillWeight = 17.53674!
        Me.Column9.HeaderText = "DERS SEVİYE"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 55
        '
        'Column10
        '
        Me.Column10.FillWeight = 28.05879!
        Me.Column10.HeaderText = "SINAV TÜRÜ"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column11.FillWeight = 17.53674!
        Me.Column11.HeaderText = "ÖĞR SAY"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 44
        '
        'Column14
        '
        Me.Column14.FillWeight = 66.0!
        Me.Column14.HeaderText = "ÜYELER"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        '
        'Column15
        '
        Me.Column15.FillWeight = 66.0!
        Me.Column15.HeaderText = "GÖZCÜLER"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        '
        'Column12
        '
        Me.Column12.FillWeight = 56.11758!
        Me.Column12.HeaderText = "SINAV SALONU"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column13
        '
        DataGridViewCellStyle15.Format = "N0"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column13.FillWeight = 50.0!
        Me.Column13.HeaderText = "TRHSA"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        '
        'Frm108SinavSalonuAtama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Thistle
        Me.ClientSize = New System.Drawing.Size(1156, 450)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.MinimizeBox = False
        Me.Name = "Frm108SinavSalonuAtama"
        Me.Text = "SINAV SALONU ATAMA"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.GridSalonlar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.GridDers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GridSalonlar As DataGridView
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents BtnSalonSil As Button
    Friend WithEvents BtnSalonEkle As Button
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents GridDers As DataGridView
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents BtnKapat As Button
    Friend WithEvents BtnSil As Button
    Friend WithEvents BtnKaydet As Button
    Friend WithEvents CBoxSalonSec As CheckBox
    Friend WithEvents CboxDersSec As CheckBox
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewCheckBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As DataGridViewCheckBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column15 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
End Class
