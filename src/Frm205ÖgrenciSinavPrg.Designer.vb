<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm205ÖgrenciSinavPrg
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CboxGizle = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnGöster = New System.Windows.Forms.Button()
        Me.RBtnSiralama1 = New System.Windows.Forms.RadioButton()
        Me.RBtnSiralama0 = New System.Windows.Forms.RadioButton()
        Me.BtnExcelAkar = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnYazdir = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GridProgram = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTarih = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GridÖgrenciler = New System.Windows.Forms.DataGridView()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridProgram, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTarih, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridÖgrenciler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.BtnExcelAkar)
        Me.GroupBox1.Controls.Add(Me.BtnKapat)
        Me.GroupBox1.Controls.Add(Me.BtnYazdir)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(863, 76)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CboxGizle)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox5.Location = New System.Drawing.Point(279, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(158, 57)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Raporda ..."
        '
        'CboxGizle
        '
        Me.CboxGizle.AutoSize = True
        Me.CboxGizle.Location = New System.Drawing.Point(17, 28)
        Me.CboxGizle.Name = "CboxGizle"
        Me.CboxGizle.Size = New System.Drawing.Size(132, 17)
        Me.CboxGizle.TabIndex = 1
        Me.CboxGizle.Text = "Öğrenci İsimlerini gizle."
        Me.CboxGizle.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnGöster)
        Me.GroupBox4.Controls.Add(Me.RBtnSiralama1)
        Me.GroupBox4.Controls.Add(Me.RBtnSiralama0)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox4.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(276, 57)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "SIRALAMA"
        '
        'BtnGöster
        '
        Me.BtnGöster.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnGöster.Location = New System.Drawing.Point(179, 21)
        Me.BtnGöster.Name = "BtnGöster"
        Me.BtnGöster.Size = New System.Drawing.Size(91, 28)
        Me.BtnGöster.TabIndex = 1
        Me.BtnGöster.Text = "GÖSTER"
        Me.BtnGöster.UseVisualStyleBackColor = True
        '
        'RBtnSiralama1
        '
        Me.RBtnSiralama1.AutoSize = True
        Me.RBtnSiralama1.Location = New System.Drawing.Point(103, 27)
        Me.RBtnSiralama1.Name = "RBtnSiralama1"
        Me.RBtnSiralama1.Size = New System.Drawing.Size(71, 17)
        Me.RBtnSiralama1.TabIndex = 0
        Me.RBtnSiralama1.Text = "Ad Soyad"
        Me.RBtnSiralama1.UseVisualStyleBackColor = True
        '
        'RBtnSiralama0
        '
        Me.RBtnSiralama0.AutoSize = True
        Me.RBtnSiralama0.Checked = True
        Me.RBtnSiralama0.Location = New System.Drawing.Point(18, 27)
        Me.RBtnSiralama0.Name = "RBtnSiralama0"
        Me.RBtnSiralama0.Size = New System.Drawing.Size(79, 17)
        Me.RBtnSiralama0.TabIndex = 0
        Me.RBtnSiralama0.TabStop = True
        Me.RBtnSiralama0.Text = "Öğrenci No"
        Me.RBtnSiralama0.UseVisualStyleBackColor = True
        '
        'BtnExcelAkar
        '
        Me.BtnExcelAkar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExcelAkar.Location = New System.Drawing.Point(498, 28)
        Me.BtnExcelAkar.Name = "BtnExcelAkar"
        Me.BtnExcelAkar.Size = New System.Drawing.Size(128, 37)
        Me.BtnExcelAkar.TabIndex = 5
        Me.BtnExcelAkar.Text = "EXCEL' E AKTAR"
        Me.BtnExcelAkar.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnKapat.Location = New System.Drawing.Point(760, 28)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(91, 37)
        Me.BtnKapat.TabIndex = 0
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'BtnYazdir
        '
        Me.BtnYazdir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnYazdir.Location = New System.Drawing.Point(632, 28)
        Me.BtnYazdir.Name = "BtnYazdir"
        Me.BtnYazdir.Size = New System.Drawing.Size(122, 37)
        Me.BtnYazdir.TabIndex = 0
        Me.BtnYazdir.Text = "YAZDIR - PDF"
        Me.BtnYazdir.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GridProgram)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 76)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(607, 374)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Öğrenciler"
        '
        'GridProgram
        '
        Me.GridProgram.AllowUserToAddRows = False
        Me.GridProgram.AllowUserToDeleteRows = False
        Me.GridProgram.AllowUserToResizeColumns = False
        Me.GridProgram.AllowUserToResizeRows = False
        Me.GridProgram.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridProgram.ColumnHeadersHeight = 35
        Me.GridProgram.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridProgram.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.GridProgram.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridProgram.Location = New System.Drawing.Point(3, 16)
        Me.GridProgram.Name = "GridProgram"
        Me.GridProgram.ReadOnly = True
        Me.GridProgram.RowHeadersVisible = False
        Me.GridProgram.RowTemplate.Height = 40
        Me.GridProgram.Size = New System.Drawing.Size(601, 355)
        Me.GridProgram.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "SR"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'GridTarih
        '
        Me.GridTarih.AllowUserToAddRows = False
        Me.GridTarih.AllowUserToDeleteRows = False
        Me.GridTarih.AllowUserToResizeColumns = False
        Me.GridTarih.AllowUserToResizeRows = False
        Me.GridTarih.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridTarih.ColumnHeadersHeight = 40
        Me.GridTarih.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridTarih.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.Column2, Me.Column15, Me.Column3})
        Me.GridTarih.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridTarih.Location = New System.Drawing.Point(3, 16)
        Me.GridTarih.Name = "GridTarih"
        Me.GridTarih.ReadOnly = True
        Me.GridTarih.RowHeadersVisible = False
        Me.GridTarih.RowHeadersWidth = 45
        Me.GridTarih.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridTarih.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTarih.Size = New System.Drawing.Size(250, 157)
        Me.GridTarih.TabIndex = 4
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.FillWeight = 30.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "SR"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "SINAV TARİHİ"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.FillWeight = 60.0!
        Me.Column2.HeaderText = "GÜNÜ"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column15
        '
        Me.Column15.FillWeight = 60.0!
        Me.Column15.HeaderText = "SAAT"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.FillWeight = 60.0!
        Me.Column3.HeaderText = "ts"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GridÖgrenciler)
        Me.GroupBox3.Controls.Add(Me.GridTarih)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox3.Location = New System.Drawing.Point(607, 76)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 374)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Visible = False
        '
        'GridÖgrenciler
        '
        Me.GridÖgrenciler.AllowUserToAddRows = False
        Me.GridÖgrenciler.AllowUserToDeleteRows = False
        Me.GridÖgrenciler.AllowUserToResizeColumns = False
        Me.GridÖgrenciler.AllowUserToResizeRows = False
        Me.GridÖgrenciler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridÖgrenciler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridÖgrenciler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        Me.GridÖgrenciler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖgrenciler.Location = New System.Drawing.Point(3, 173)
        Me.GridÖgrenciler.Name = "GridÖgrenciler"
        Me.GridÖgrenciler.ReadOnly = True
        Me.GridÖgrenciler.RowHeadersVisible = False
        Me.GridÖgrenciler.Size = New System.Drawing.Size(250, 198)
        Me.GridÖgrenciler.TabIndex = 5
        '
        'Column4
        '
        Me.Column4.HeaderText = "SIRA"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        DataGridViewCellStyle1.Format = "N0"
        DataGridViewCellStyle1.NullValue = "0"
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column5.HeaderText = "OKUL NO"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "ADSOYAD"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "SINIF"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Frm205ÖgrenciSinavPrg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(863, 450)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.MinimizeBox = False
        Me.Name = "Frm205ÖgrenciSinavPrg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ÖĞRENCİ SINAV PROGRAMI - TOPLU"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GridProgram, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTarih, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.GridÖgrenciler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnKapat As System.Windows.Forms.Button
    Friend WithEvents BtnYazdir As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GridProgram As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridTarih As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CboxGizle As System.Windows.Forms.CheckBox
    Friend WithEvents BtnExcelAkar As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RBtnSiralama1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnSiralama0 As System.Windows.Forms.RadioButton
    Friend WithEvents GridÖgrenciler As System.Windows.Forms.DataGridView
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnGöster As System.Windows.Forms.Button
End Class
