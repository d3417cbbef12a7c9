<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm103ExcelögretmenAl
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
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GridÖgretmenler = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RBtnMebbis = New System.Windows.Forms.RadioButton()
        Me.RBtneOkul = New System.Windows.Forms.RadioButton()
        Me.BtnAciklama = New System.Windows.Forms.Button()
        Me.Btniptal = New System.Windows.Forms.Button()
        Me.BtnDataAktar = New System.Windows.Forms.Button()
        Me.BtnGöster = New System.Windows.Forms.Button()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.BtnExAc = New System.Windows.Forms.Button()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GridÖgretmenler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Honeydew
        Me.GroupBox4.Controls.Add(Me.GridÖgretmenler)
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(304, 0)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(580, 496)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'GridÖgretmenler
        '
        Me.GridÖgretmenler.AllowUserToAddRows = False
        Me.GridÖgretmenler.AllowUserToDeleteRows = False
        Me.GridÖgretmenler.AllowUserToResizeRows = False
        Me.GridÖgretmenler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgretmenler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridÖgretmenler.ColumnHeadersHeight = 44
        Me.GridÖgretmenler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column3, Me.Column5, Me.Column4, Me.Column6, Me.Column7})
        Me.GridÖgretmenler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖgretmenler.EnableHeadersVisualStyles = False
        Me.GridÖgretmenler.Location = New System.Drawing.Point(2, 65)
        Me.GridÖgretmenler.Name = "GridÖgretmenler"
        Me.GridÖgretmenler.ReadOnly = True
        Me.GridÖgretmenler.RowHeadersVisible = False
        Me.GridÖgretmenler.RowTemplate.Height = 30
        Me.GridÖgretmenler.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridÖgretmenler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridÖgretmenler.Size = New System.Drawing.Size(576, 429)
        Me.GridÖgretmenler.TabIndex = 5
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.FillWeight = 22.0!
        Me.Column1.HeaderText = "SIRA"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 44
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column3.FillWeight = 44.0!
        Me.Column3.HeaderText = "KOD"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 44
        '
        'Column5
        '
        Me.Column5.FillWeight = 166.0!
        Me.Column5.HeaderText = "AD SOYAD"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.FillWeight = 66.0!
        Me.Column4.HeaderText = "GÖREV"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.FillWeight = 66.0!
        Me.Column6.HeaderText = "KADRO"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.FillWeight = 66.0!
        Me.Column7.HeaderText = "BRANŞ"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(2, 15)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(576, 50)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(4, 28)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(318, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Verileri dataya aktarmak için ""DATAYA AKTAR"" butonuna tıklatın."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(4, 15)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(328, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Excell sayfasındaki verileri görmek için ""GÖSTER"" butonuna tıklatın."
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Honeydew
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(304, 496)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Honeydew
        Me.GroupBox3.Controls.Add(Me.RBtnMebbis)
        Me.GroupBox3.Controls.Add(Me.RBtneOkul)
        Me.GroupBox3.Controls.Add(Me.BtnAciklama)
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
        Me.GroupBox3.Location = New System.Drawing.Point(2, 138)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(300, 356)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Excel dosyasının bulunduğu yolu belirle"
        '
        'RBtnMebbis
        '
        Me.RBtnMebbis.AutoSize = True
        Me.RBtnMebbis.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RBtnMebbis.Location = New System.Drawing.Point(57, 52)
        Me.RBtnMebbis.Name = "RBtnMebbis"
        Me.RBtnMebbis.Size = New System.Drawing.Size(187, 17)
        Me.RBtnMebbis.TabIndex = 10
        Me.RBtnMebbis.Text = "MEBBİS' den Personel Bilgisi Alma"
        Me.RBtnMebbis.UseVisualStyleBackColor = True
        '
        'RBtneOkul
        '
        Me.RBtneOkul.AutoSize = True
        Me.RBtneOkul.Checked = True
        Me.RBtneOkul.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RBtneOkul.Location = New System.Drawing.Point(57, 29)
        Me.RBtneOkul.Name = "RBtneOkul"
        Me.RBtneOkul.Size = New System.Drawing.Size(171, 17)
        Me.RBtneOkul.TabIndex = 10
        Me.RBtneOkul.TabStop = True
        Me.RBtneOkul.Text = "e-okuldan Personel Bilgisi Alma"
        Me.RBtneOkul.UseVisualStyleBackColor = True
        '
        'BtnAciklama
        '
        Me.BtnAciklama.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnAciklama.Location = New System.Drawing.Point(57, 83)
        Me.BtnAciklama.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnAciklama.Name = "BtnAciklama"
        Me.BtnAciklama.Size = New System.Drawing.Size(187, 27)
        Me.BtnAciklama.TabIndex = 9
        Me.BtnAciklama.Text = "AÇIKLAMALARI GÖSTER"
        Me.BtnAciklama.UseVisualStyleBackColor = True
        '
        'Btniptal
        '
        Me.Btniptal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btniptal.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Btniptal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Btniptal.Location = New System.Drawing.Point(219, 318)
        Me.Btniptal.Margin = New System.Windows.Forms.Padding(2)
        Me.Btniptal.Name = "Btniptal"
        Me.Btniptal.Size = New System.Drawing.Size(77, 30)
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
        Me.BtnDataAktar.Location = New System.Drawing.Point(89, 318)
        Me.BtnDataAktar.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnDataAktar.Name = "BtnDataAktar"
        Me.BtnDataAktar.Size = New System.Drawing.Size(126, 30)
        Me.BtnDataAktar.TabIndex = 7
        Me.BtnDataAktar.Text = "DATAYA AKTAR"
        Me.BtnDataAktar.UseVisualStyleBackColor = True
        '
        'BtnGöster
        '
        Me.BtnGöster.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnGöster.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnGöster.Location = New System.Drawing.Point(9, 318)
        Me.BtnGöster.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnGöster.Name = "BtnGöster"
        Me.BtnGöster.Size = New System.Drawing.Size(77, 30)
        Me.BtnGöster.TabIndex = 6
        Me.BtnGöster.Text = "GÖSTER"
        Me.BtnGöster.UseVisualStyleBackColor = True
        '
        'Text2
        '
        Me.Text2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Text2.Location = New System.Drawing.Point(9, 295)
        Me.Text2.Margin = New System.Windows.Forms.Padding(2)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(288, 19)
        Me.Text2.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 169)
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
        Me.List1.Location = New System.Drawing.Point(9, 184)
        Me.List1.Margin = New System.Windows.Forms.Padding(2)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(288, 95)
        Me.List1.TabIndex = 3
        '
        'BtnExAc
        '
        Me.BtnExAc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnExAc.Location = New System.Drawing.Point(248, 135)
        Me.BtnExAc.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnExAc.Name = "BtnExAc"
        Me.BtnExAc.Size = New System.Drawing.Size(46, 25)
        Me.BtnExAc.TabIndex = 2
        Me.BtnExAc.Text = "AÇ ..."
        Me.BtnExAc.UseVisualStyleBackColor = True
        '
        'Text1
        '
        Me.Text1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Text1.Location = New System.Drawing.Point(8, 138)
        Me.Text1.Margin = New System.Windows.Forms.Padding(2)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(236, 19)
        Me.Text1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 123)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Excel Dosyasının Yolu :"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = My.Resources.Resources.excell_1
        Me.PictureBox1.Location = New System.Drawing.Point(2, 15)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 123)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Frm103ExcelögretmenAl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(884, 496)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm103ExcelögretmenAl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EXCEL' DEN ÖĞRETMEN AL"
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.GridÖgretmenler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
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
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BtnAciklama As Button
    Friend WithEvents RBtnMebbis As RadioButton
    Friend WithEvents RBtneOkul As RadioButton
    Friend WithEvents GridÖgretmenler As DataGridView
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
End Class
