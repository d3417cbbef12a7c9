<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm102SinavTuruDegistir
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CBoxSecim = New System.Windows.Forms.CheckBox()
        Me.GridSınavlar = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnSinavSil = New System.Windows.Forms.Button()
        Me.BtnEkle = New System.Windows.Forms.Button()
        Me.BtnDegistir = New System.Windows.Forms.Button()
        Me.ListSinavTurleri = New System.Windows.Forms.ListBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridSınavlar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Thistle
        Me.GroupBox1.Controls.Add(Me.CBoxSecim)
        Me.GroupBox1.Controls.Add(Me.GridSınavlar)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(511, 482)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SINAVLAR"
        '
        'CBoxSecim
        '
        Me.CBoxSecim.BackColor = System.Drawing.Color.PaleVioletRed
        Me.CBoxSecim.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBoxSecim.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxSecim.Location = New System.Drawing.Point(53, 75)
        Me.CBoxSecim.Margin = New System.Windows.Forms.Padding(2)
        Me.CBoxSecim.Name = "CBoxSecim"
        Me.CBoxSecim.Size = New System.Drawing.Size(38, 35)
        Me.CBoxSecim.TabIndex = 6
        Me.CBoxSecim.Text = "SEÇ"
        Me.CBoxSecim.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CBoxSecim.UseVisualStyleBackColor = False
        '
        'GridSınavlar
        '
        Me.GridSınavlar.AllowUserToAddRows = False
        Me.GridSınavlar.AllowUserToDeleteRows = False
        Me.GridSınavlar.AllowUserToResizeRows = False
        Me.GridSınavlar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.PaleVioletRed
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridSınavlar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridSınavlar.ColumnHeadersHeight = 44
        Me.GridSınavlar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column6, Me.Column7, Me.Column9})
        Me.GridSınavlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSınavlar.EnableHeadersVisualStyles = False
        Me.GridSınavlar.Location = New System.Drawing.Point(2, 15)
        Me.GridSınavlar.Name = "GridSınavlar"
        Me.GridSınavlar.ReadOnly = True
        Me.GridSınavlar.RowHeadersVisible = False
        Me.GridSınavlar.RowTemplate.Height = 30
        Me.GridSınavlar.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridSınavlar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridSınavlar.Size = New System.Drawing.Size(507, 465)
        Me.GridSınavlar.TabIndex = 5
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
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.FillWeight = 98.06536!
        Me.Column2.HeaderText = "SEÇ"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 44
        '
        'Column6
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column6.FillWeight = 44.0!
        Me.Column6.HeaderText = "SEVİYE"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.FillWeight = 144.0!
        Me.Column7.HeaderText = "DERS ADI"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.FillWeight = 88.0!
        Me.Column9.HeaderText = "SINAV TÜRÜ"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Thistle
        Me.GroupBox2.Controls.Add(Me.BtnKapat)
        Me.GroupBox2.Controls.Add(Me.BtnSinavSil)
        Me.GroupBox2.Controls.Add(Me.BtnEkle)
        Me.GroupBox2.Controls.Add(Me.BtnDegistir)
        Me.GroupBox2.Controls.Add(Me.ListSinavTurleri)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox2.Location = New System.Drawing.Point(511, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(282, 482)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "SINAV TÜRLERİ"
        '
        'BtnKapat
        '
        Me.BtnKapat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnKapat.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnKapat.Location = New System.Drawing.Point(5, 428)
        Me.BtnKapat.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(273, 40)
        Me.BtnKapat.TabIndex = 7
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'BtnSinavSil
        '
        Me.BtnSinavSil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSinavSil.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSinavSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSinavSil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSinavSil.Location = New System.Drawing.Point(5, 357)
        Me.BtnSinavSil.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSinavSil.Name = "BtnSinavSil"
        Me.BtnSinavSil.Size = New System.Drawing.Size(273, 40)
        Me.BtnSinavSil.TabIndex = 6
        Me.BtnSinavSil.Text = "SINAV SİL"
        Me.BtnSinavSil.UseVisualStyleBackColor = True
        '
        'BtnEkle
        '
        Me.BtnEkle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnEkle.BackColor = System.Drawing.SystemColors.Control
        Me.BtnEkle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnEkle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnEkle.Location = New System.Drawing.Point(5, 311)
        Me.BtnEkle.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnEkle.Name = "BtnEkle"
        Me.BtnEkle.Size = New System.Drawing.Size(273, 40)
        Me.BtnEkle.TabIndex = 5
        Me.BtnEkle.Text = "EKLE"
        Me.BtnEkle.UseVisualStyleBackColor = True
        '
        'BtnDegistir
        '
        Me.BtnDegistir.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDegistir.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDegistir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnDegistir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDegistir.Location = New System.Drawing.Point(5, 265)
        Me.BtnDegistir.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnDegistir.Name = "BtnDegistir"
        Me.BtnDegistir.Size = New System.Drawing.Size(273, 40)
        Me.BtnDegistir.TabIndex = 4
        Me.BtnDegistir.Text = "DEĞİŞTİR"
        Me.BtnDegistir.UseVisualStyleBackColor = True
        '
        'ListSinavTurleri
        '
        Me.ListSinavTurleri.Dock = System.Windows.Forms.DockStyle.Top
        Me.ListSinavTurleri.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ListSinavTurleri.FormattingEnabled = True
        Me.ListSinavTurleri.ItemHeight = 18
        Me.ListSinavTurleri.Location = New System.Drawing.Point(2, 15)
        Me.ListSinavTurleri.Margin = New System.Windows.Forms.Padding(2)
        Me.ListSinavTurleri.Name = "ListSinavTurleri"
        Me.ListSinavTurleri.Size = New System.Drawing.Size(278, 238)
        Me.ListSinavTurleri.TabIndex = 0
        '
        'Frm102SinavTuruDegistir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(793, 482)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm102SinavTuruDegistir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SINAV TÜRÜ DEĞİŞTİR"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridSınavlar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents ListSinavTurleri As ListBox
    Friend WithEvents BtnKapat As Button
    Friend WithEvents BtnSinavSil As Button
    Friend WithEvents BtnEkle As Button
    Friend WithEvents BtnDegistir As Button
    Friend WithEvents GridSınavlar As DataGridView
    Friend WithEvents CBoxSecim As CheckBox
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewCheckBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
End Class
