<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm103OgretmenGiris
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
        Me.BtnDüzenle = New System.Windows.Forms.Button()
        Me.BtnGörevler = New System.Windows.Forms.Button()
        Me.BtnGörevAtama = New System.Windows.Forms.Button()
        Me.BtnExcel = New System.Windows.Forms.Button()
        Me.BtnYeni = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnSil = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CBoxSecim = New System.Windows.Forms.CheckBox()
        Me.GridÖgretmenler = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GridÖgretmenler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnDüzenle)
        Me.GroupBox1.Controls.Add(Me.BtnGörevler)
        Me.GroupBox1.Controls.Add(Me.BtnGörevAtama)
        Me.GroupBox1.Controls.Add(Me.BtnExcel)
        Me.GroupBox1.Controls.Add(Me.BtnYeni)
        Me.GroupBox1.Controls.Add(Me.BtnKapat)
        Me.GroupBox1.Controls.Add(Me.BtnSil)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(830, 111)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'BtnDüzenle
        '
        Me.BtnDüzenle.Enabled = False
        Me.BtnDüzenle.Location = New System.Drawing.Point(249, 17)
        Me.BtnDüzenle.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnDüzenle.Name = "BtnDüzenle"
        Me.BtnDüzenle.Size = New System.Drawing.Size(195, 38)
        Me.BtnDüzenle.TabIndex = 7
        Me.BtnDüzenle.Text = "DÜZENLE"
        Me.BtnDüzenle.UseVisualStyleBackColor = True
        '
        'BtnGörevler
        '
        Me.BtnGörevler.Location = New System.Drawing.Point(249, 59)
        Me.BtnGörevler.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnGörevler.Name = "BtnGörevler"
        Me.BtnGörevler.Size = New System.Drawing.Size(195, 38)
        Me.BtnGörevler.TabIndex = 6
        Me.BtnGörevler.Text = "Öğretmen Görevleri ..."
        Me.BtnGörevler.UseVisualStyleBackColor = True
        '
        'BtnGörevAtama
        '
        Me.BtnGörevAtama.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnGörevAtama.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnGörevAtama.Location = New System.Drawing.Point(448, 59)
        Me.BtnGörevAtama.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnGörevAtama.Name = "BtnGörevAtama"
        Me.BtnGörevAtama.Size = New System.Drawing.Size(362, 38)
        Me.BtnGörevAtama.TabIndex = 5
        Me.BtnGörevAtama.Text = "ÜYELİK VE GÖZCÜLÜK TANIMLAMA ..."
        Me.BtnGörevAtama.UseVisualStyleBackColor = True
        '
        'BtnExcel
        '
        Me.BtnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnExcel.Location = New System.Drawing.Point(11, 59)
        Me.BtnExcel.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(234, 38)
        Me.BtnExcel.TabIndex = 4
        Me.BtnExcel.Text = "EXCEL' DEN ÖĞRETMEN AL ..."
        Me.BtnExcel.UseVisualStyleBackColor = True
        '
        'BtnYeni
        '
        Me.BtnYeni.Location = New System.Drawing.Point(11, 17)
        Me.BtnYeni.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnYeni.Name = "BtnYeni"
        Me.BtnYeni.Size = New System.Drawing.Size(234, 38)
        Me.BtnYeni.TabIndex = 0
        Me.BtnYeni.Text = "YENİ"
        Me.BtnYeni.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnKapat.Location = New System.Drawing.Point(631, 17)
        Me.BtnKapat.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(179, 38)
        Me.BtnKapat.TabIndex = 3
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'BtnSil
        '
        Me.BtnSil.Enabled = False
        Me.BtnSil.Location = New System.Drawing.Point(448, 17)
        Me.BtnSil.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Size = New System.Drawing.Size(179, 38)
        Me.BtnSil.TabIndex = 2
        Me.BtnSil.Text = "SİL"
        Me.BtnSil.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CBoxSecim)
        Me.GroupBox4.Controls.Add(Me.GridÖgretmenler)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(0, 111)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(830, 420)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ÖĞRETMENLER"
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
        'GridÖgretmenler
        '
        Me.GridÖgretmenler.AllowUserToAddRows = False
        Me.GridÖgretmenler.AllowUserToDeleteRows = False
        Me.GridÖgretmenler.AllowUserToResizeRows = False
        Me.GridÖgretmenler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSalmon
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgretmenler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridÖgretmenler.ColumnHeadersHeight = 44
        Me.GridÖgretmenler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column5, Me.Column4, Me.Column6, Me.Column7})
        Me.GridÖgretmenler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖgretmenler.EnableHeadersVisualStyles = False
        Me.GridÖgretmenler.Location = New System.Drawing.Point(2, 14)
        Me.GridÖgretmenler.Name = "GridÖgretmenler"
        Me.GridÖgretmenler.ReadOnly = True
        Me.GridÖgretmenler.RowHeadersVisible = False
        Me.GridÖgretmenler.RowTemplate.Height = 30
        Me.GridÖgretmenler.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridÖgretmenler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridÖgretmenler.Size = New System.Drawing.Size(826, 404)
        Me.GridÖgretmenler.TabIndex = 4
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
        'Frm103OgretmenGiris
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FloralWhite
        Me.ClientSize = New System.Drawing.Size(830, 531)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm103OgretmenGiris"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ÖĞRETMENLER"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.GridÖgretmenler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    Friend WithEvents BtnGörevler As Windows.Forms.Button
    Friend WithEvents BtnGörevAtama As Windows.Forms.Button
    Friend WithEvents BtnExcel As Windows.Forms.Button
    Friend WithEvents BtnKapat As Windows.Forms.Button
    Friend WithEvents BtnSil As Windows.Forms.Button
    Friend WithEvents BtnYeni As Windows.Forms.Button
    Friend WithEvents GroupBox4 As Windows.Forms.GroupBox
    Friend WithEvents GridÖgretmenler As Windows.Forms.DataGridView
    Friend WithEvents CBoxSecim As Windows.Forms.CheckBox
    Friend WithEvents Column1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnDüzenle As Windows.Forms.Button
End Class
