<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm106OtomatikGörevAtama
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.CBoxDersSeç = New System.Windows.Forms.CheckBox()
        Me.GridDers = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column35 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LblSecilenDERS = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnTümGörevleriSil = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GridOto = New System.Windows.Forms.DataGridView()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridÇakışma = New System.Windows.Forms.DataGridView()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CBoxGözcüSayisi = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnOtoDagitGÖZCÜ = New System.Windows.Forms.Button()
        Me.TxtMinÖgr = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CBoxUyeSayisi = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnOtoDagitÜYE = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CBoxÖgrtSeç = New System.Windows.Forms.CheckBox()
        Me.GridÖgretmen = New System.Windows.Forms.DataGridView()
        Me.Column30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LBLsecilenÖGRT = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.GridDers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.GridOto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridÇakışma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridÖgretmen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.GroupBox9)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1256, 279)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SINAVLAR"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.CBoxDersSeç)
        Me.GroupBox9.Controls.Add(Me.GridDers)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox9.Location = New System.Drawing.Point(3, 71)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(1250, 205)
        Me.GroupBox9.TabIndex = 7
        Me.GroupBox9.TabStop = False
        '
        'CBoxDersSeç
        '
        Me.CBoxDersSeç.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBoxDersSeç.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxDersSeç.Location = New System.Drawing.Point(72, 63)
        Me.CBoxDersSeç.Name = "CBoxDersSeç"
        Me.CBoxDersSeç.Size = New System.Drawing.Size(41, 36)
        Me.CBoxDersSeç.TabIndex = 17
        Me.CBoxDersSeç.Text = "SEÇ"
        Me.CBoxDersSeç.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CBoxDersSeç.UseVisualStyleBackColor = True
        Me.CBoxDersSeç.Visible = False
        '
        'GridDers
        '
        Me.GridDers.AllowUserToAddRows = False
        Me.GridDers.AllowUserToDeleteRows = False
        Me.GridDers.AllowUserToResizeColumns = False
        Me.GridDers.AllowUserToResizeRows = False
        Me.GridDers.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridDers.ColumnHeadersHeight = 44
        Me.GridDers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridDers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column35, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column31, Me.Column11, Me.Column33})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridDers.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridDers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDers.EnableHeadersVisualStyles = False
        Me.GridDers.Location = New System.Drawing.Point(3, 16)
        Me.GridDers.Name = "GridDers"
        Me.GridDers.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDers.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridDers.RowHeadersVisible = False
        Me.GridDers.RowTemplate.Height = 25
        Me.GridDers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridDers.Size = New System.Drawing.Size(1244, 186)
        Me.GridDers.TabIndex = 5
        '
        'Column1
        '
        Me.Column1.FillWeight = 20.0!
        Me.Column1.HeaderText = "SR"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column35
        '
        Me.Column35.FillWeight = 21.0!
        Me.Column35.HeaderText = "SEÇ"
        Me.Column35.Name = "Column35"
        Me.Column35.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "DERS"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.FillWeight = 20.0!
        Me.Column3.HeaderText = "SVY"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.FillWeight = 40.0!
        Me.Column4.HeaderText = "SINAV TÜRÜ"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.FillWeight = 25.0!
        Me.Column5.HeaderText = "ÖĞR SAYI"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.FillWeight = 25.0!
        Me.Column6.HeaderText = "SNV KODU"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.FillWeight = 50.0!
        Me.Column7.HeaderText = "SINAV TARİHİ"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.FillWeight = 50.0!
        Me.Column8.HeaderText = "SINAV GÜNÜ"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.FillWeight = 30.0!
        Me.Column9.HeaderText = "SINAV SAATİ"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column10
        '
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column10.FillWeight = 25.0!
        Me.Column10.HeaderText = "ÜYE SAYISI"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        '
        'Column31
        '
        Me.Column31.FillWeight = 25.0!
        Me.Column31.HeaderText = "GÖZCÜ SAYISI"
        Me.Column31.Name = "Column31"
        Me.Column31.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.FillWeight = 25.0!
        Me.Column11.HeaderText = "SİL"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'Column33
        '
        Me.Column33.FillWeight = 50.0!
        Me.Column33.HeaderText = "TS"
        Me.Column33.Name = "Column33"
        Me.Column33.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.LblSecilenDERS)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.BtnTümGörevleriSil)
        Me.GroupBox2.Controls.Add(Me.BtnKapat)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1250, 55)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        '
        'LblSecilenDERS
        '
        Me.LblSecilenDERS.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSecilenDERS.Location = New System.Drawing.Point(63, 16)
        Me.LblSecilenDERS.Name = "LblSecilenDERS"
        Me.LblSecilenDERS.Size = New System.Drawing.Size(64, 36)
        Me.LblSecilenDERS.TabIndex = 6
        Me.LblSecilenDERS.Text = "0"
        Me.LblSecilenDERS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Location = New System.Drawing.Point(3, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 36)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "SEÇİLEN: "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnTümGörevleriSil
        '
        Me.BtnTümGörevleriSil.BackColor = System.Drawing.Color.LightCoral
        Me.BtnTümGörevleriSil.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnTümGörevleriSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnTümGörevleriSil.Location = New System.Drawing.Point(782, 16)
        Me.BtnTümGörevleriSil.Name = "BtnTümGörevleriSil"
        Me.BtnTümGörevleriSil.Size = New System.Drawing.Size(309, 36)
        Me.BtnTümGörevleriSil.TabIndex = 5
        Me.BtnTümGörevleriSil.Text = "BÜTÜN GÖREVLERİ (ÜYE - GÖZCÜ)  SİL"
        Me.BtnTümGörevleriSil.UseVisualStyleBackColor = False
        '
        'BtnKapat
        '
        Me.BtnKapat.BackColor = System.Drawing.Color.PaleTurquoise
        Me.BtnKapat.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnKapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKapat.Location = New System.Drawing.Point(1091, 16)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(156, 36)
        Me.BtnKapat.TabIndex = 4
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GridOto)
        Me.GroupBox6.Controls.Add(Me.GridÇakışma)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox6.Location = New System.Drawing.Point(914, 279)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(342, 354)
        Me.GroupBox6.TabIndex = 12
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "GroupBox6"
        '
        'GridOto
        '
        Me.GridOto.AllowUserToAddRows = False
        Me.GridOto.AllowUserToDeleteRows = False
        Me.GridOto.AllowUserToResizeColumns = False
        Me.GridOto.AllowUserToResizeRows = False
        Me.GridOto.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridOto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridOto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column27, Me.Column28, Me.Column29})
        Me.GridOto.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridOto.EnableHeadersVisualStyles = False
        Me.GridOto.Location = New System.Drawing.Point(3, 222)
        Me.GridOto.Name = "GridOto"
        Me.GridOto.ReadOnly = True
        Me.GridOto.RowHeadersVisible = False
        Me.GridOto.Size = New System.Drawing.Size(336, 235)
        Me.GridOto.TabIndex = 10
        '
        'Column27
        '
        Me.Column27.HeaderText = "KOD"
        Me.Column27.Name = "Column27"
        Me.Column27.ReadOnly = True
        '
        'Column28
        '
        Me.Column28.HeaderText = "AD SOYAD"
        Me.Column28.Name = "Column28"
        Me.Column28.ReadOnly = True
        '
        'Column29
        '
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Column29.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column29.HeaderText = "ÜYE SAY"
        Me.Column29.Name = "Column29"
        Me.Column29.ReadOnly = True
        '
        'GridÇakışma
        '
        Me.GridÇakışma.AllowUserToAddRows = False
        Me.GridÇakışma.AllowUserToDeleteRows = False
        Me.GridÇakışma.AllowUserToResizeColumns = False
        Me.GridÇakışma.AllowUserToResizeRows = False
        Me.GridÇakışma.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÇakışma.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridÇakışma.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridÇakışma.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.Column25, Me.Column24, Me.Column26})
        Me.GridÇakışma.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridÇakışma.EnableHeadersVisualStyles = False
        Me.GridÇakışma.Location = New System.Drawing.Point(3, 16)
        Me.GridÇakışma.Name = "GridÇakışma"
        Me.GridÇakışma.ReadOnly = True
        Me.GridÇakışma.RowHeadersVisible = False
        Me.GridÇakışma.Size = New System.Drawing.Size(336, 206)
        Me.GridÇakışma.TabIndex = 10
        '
        'Column20
        '
        Me.Column20.HeaderText = "SR"
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        '
        'Column21
        '
        Me.Column21.HeaderText = "KOD"
        Me.Column21.Name = "Column21"
        Me.Column21.ReadOnly = True
        '
        'Column22
        '
        Me.Column22.HeaderText = "AD SOYAD"
        Me.Column22.Name = "Column22"
        Me.Column22.ReadOnly = True
        '
        'Column23
        '
        Me.Column23.HeaderText = "SNV TARİHİ"
        Me.Column23.Name = "Column23"
        Me.Column23.ReadOnly = True
        '
        'Column25
        '
        Me.Column25.HeaderText = "SNV SAATİ"
        Me.Column25.Name = "Column25"
        Me.Column25.ReadOnly = True
        '
        'Column24
        '
        Me.Column24.HeaderText = "GÖREV ADI"
        Me.Column24.Name = "Column24"
        Me.Column24.ReadOnly = True
        '
        'Column26
        '
        Me.Column26.HeaderText = "SNV KODU"
        Me.Column26.Name = "Column26"
        Me.Column26.ReadOnly = True
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Controls.Add(Me.GroupBox5)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox7.Location = New System.Drawing.Point(671, 279)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(243, 354)
        Me.GroupBox7.TabIndex = 13
        Me.GroupBox7.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button2)
        Me.GroupBox8.Controls.Add(Me.CBoxGözcüSayisi)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.BtnOtoDagitGÖZCÜ)
        Me.GroupBox8.Controls.Add(Me.TxtMinÖgr)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(3, 177)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(237, 174)
        Me.GroupBox8.TabIndex = 11
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "GÖZCÜ DAĞITIMI"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightCoral
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button2.Location = New System.Drawing.Point(22, 125)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(199, 42)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "Bütün Gözcüleri Sil"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'CBoxGözcüSayisi
        '
        Me.CBoxGözcüSayisi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxGözcüSayisi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxGözcüSayisi.FormattingEnabled = True
        Me.CBoxGözcüSayisi.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.CBoxGözcüSayisi.Location = New System.Drawing.Point(99, 19)
        Me.CBoxGözcüSayisi.Name = "CBoxGözcüSayisi"
        Me.CBoxGözcüSayisi.Size = New System.Drawing.Size(47, 21)
        Me.CBoxGözcüSayisi.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Gözcü Sayısı :"
        '
        'BtnOtoDagitGÖZCÜ
        '
        Me.BtnOtoDagitGÖZCÜ.BackColor = System.Drawing.Color.GreenYellow
        Me.BtnOtoDagitGÖZCÜ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnOtoDagitGÖZCÜ.Location = New System.Drawing.Point(22, 77)
        Me.BtnOtoDagitGÖZCÜ.Name = "BtnOtoDagitGÖZCÜ"
        Me.BtnOtoDagitGÖZCÜ.Size = New System.Drawing.Size(199, 42)
        Me.BtnOtoDagitGÖZCÜ.TabIndex = 7
        Me.BtnOtoDagitGÖZCÜ.Text = "GÖZCÜLERİ OTOMATİK DAĞIT"
        Me.BtnOtoDagitGÖZCÜ.UseVisualStyleBackColor = False
        '
        'TxtMinÖgr
        '
        Me.TxtMinÖgr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtMinÖgr.Location = New System.Drawing.Point(22, 51)
        Me.TxtMinÖgr.Name = "TxtMinÖgr"
        Me.TxtMinÖgr.Size = New System.Drawing.Size(47, 20)
        Me.TxtMinÖgr.TabIndex = 9
        Me.TxtMinÖgr.Text = "15"
        Me.TxtMinÖgr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(75, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Öğrenciye 1 Gözcü:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.CBoxUyeSayisi)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.BtnOtoDagitÜYE)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(237, 161)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "ÜYE DAĞITIMI"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightCoral
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.Location = New System.Drawing.Point(15, 103)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(199, 42)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Bütün Üyeleri Sil"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'CBoxUyeSayisi
        '
        Me.CBoxUyeSayisi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxUyeSayisi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxUyeSayisi.FormattingEnabled = True
        Me.CBoxUyeSayisi.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.CBoxUyeSayisi.Location = New System.Drawing.Point(92, 27)
        Me.CBoxUyeSayisi.Name = "CBoxUyeSayisi"
        Me.CBoxUyeSayisi.Size = New System.Drawing.Size(47, 21)
        Me.CBoxUyeSayisi.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Üye Sayısı :"
        '
        'BtnOtoDagitÜYE
        '
        Me.BtnOtoDagitÜYE.BackColor = System.Drawing.Color.GreenYellow
        Me.BtnOtoDagitÜYE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnOtoDagitÜYE.Location = New System.Drawing.Point(15, 55)
        Me.BtnOtoDagitÜYE.Name = "BtnOtoDagitÜYE"
        Me.BtnOtoDagitÜYE.Size = New System.Drawing.Size(199, 42)
        Me.BtnOtoDagitÜYE.TabIndex = 6
        Me.BtnOtoDagitÜYE.Text = "ÜYELERİ OTOMATİK DAĞIT"
        Me.BtnOtoDagitÜYE.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.CBoxÖgrtSeç)
        Me.GroupBox3.Controls.Add(Me.GridÖgretmen)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 279)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(671, 354)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Öğretmenler ..."
        '
        'CBoxÖgrtSeç
        '
        Me.CBoxÖgrtSeç.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBoxÖgrtSeç.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxÖgrtSeç.Location = New System.Drawing.Point(45, 132)
        Me.CBoxÖgrtSeç.Name = "CBoxÖgrtSeç"
        Me.CBoxÖgrtSeç.Size = New System.Drawing.Size(41, 36)
        Me.CBoxÖgrtSeç.TabIndex = 18
        Me.CBoxÖgrtSeç.Text = "SEÇ"
        Me.CBoxÖgrtSeç.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CBoxÖgrtSeç.UseVisualStyleBackColor = True
        Me.CBoxÖgrtSeç.Visible = False
        '
        'GridÖgretmen
        '
        Me.GridÖgretmen.AllowUserToAddRows = False
        Me.GridÖgretmen.AllowUserToDeleteRows = False
        Me.GridÖgretmen.AllowUserToResizeColumns = False
        Me.GridÖgretmen.AllowUserToResizeRows = False
        Me.GridÖgretmen.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgretmen.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridÖgretmen.ColumnHeadersHeight = 51
        Me.GridÖgretmen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridÖgretmen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column30, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18, Me.Column19})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridÖgretmen.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridÖgretmen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖgretmen.EnableHeadersVisualStyles = False
        Me.GridÖgretmen.Location = New System.Drawing.Point(3, 55)
        Me.GridÖgretmen.Name = "GridÖgretmen"
        Me.GridÖgretmen.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgretmen.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridÖgretmen.RowHeadersVisible = False
        Me.GridÖgretmen.RowTemplate.Height = 25
        Me.GridÖgretmen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridÖgretmen.Size = New System.Drawing.Size(665, 296)
        Me.GridÖgretmen.TabIndex = 9
        '
        'Column30
        '
        Me.Column30.FillWeight = 20.0!
        Me.Column30.HeaderText = "SR"
        Me.Column30.Name = "Column30"
        Me.Column30.ReadOnly = True
        '
        'Column12
        '
        Me.Column12.FillWeight = 25.0!
        Me.Column12.HeaderText = "SEÇ"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column13
        '
        Me.Column13.FillWeight = 30.0!
        Me.Column13.HeaderText = "KOD"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        '
        'Column14
        '
        Me.Column14.HeaderText = "ADI SOYADI"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        '
        'Column15
        '
        Me.Column15.FillWeight = 50.0!
        Me.Column15.HeaderText = "BRANŞI"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        '
        'Column16
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle10.Format = "N0"
        DataGridViewCellStyle10.NullValue = "0"
        Me.Column16.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column16.FillWeight = 50.0!
        Me.Column16.HeaderText = "AKTİF YIL GÖREV SAYISI"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        '
        'Column17
        '
        DataGridViewCellStyle11.Format = "N0"
        DataGridViewCellStyle11.NullValue = "0"
        Me.Column17.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column17.FillWeight = 25.0!
        Me.Column17.HeaderText = "ÜYE SAY"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        '
        'Column18
        '
        DataGridViewCellStyle12.Format = "N0"
        DataGridViewCellStyle12.NullValue = "0"
        Me.Column18.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column18.FillWeight = 25.0!
        Me.Column18.HeaderText = "GZC SAY"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        '
        'Column19
        '
        DataGridViewCellStyle13.Format = "N0"
        DataGridViewCellStyle13.NullValue = "0"
        Me.Column19.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column19.FillWeight = 35.0!
        Me.Column19.HeaderText = "TPLM"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.LBLsecilenÖGRT)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(665, 39)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Location = New System.Drawing.Point(63, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "0"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBLsecilenÖGRT
        '
        Me.LBLsecilenÖGRT.Dock = System.Windows.Forms.DockStyle.Left
        Me.LBLsecilenÖGRT.Location = New System.Drawing.Point(3, 16)
        Me.LBLsecilenÖGRT.Name = "LBLsecilenÖGRT"
        Me.LBLsecilenÖGRT.Size = New System.Drawing.Size(60, 20)
        Me.LBLsecilenÖGRT.TabIndex = 6
        Me.LBLsecilenÖGRT.Text = "SEÇİLEN: "
        Me.LBLsecilenÖGRT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm106OtomatikGörevAtama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1256, 633)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox1)
        Me.MinimizeBox = False
        Me.Name = "Frm106OtomatikGörevAtama"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OTOMATİK GÖREV DAĞITIMI"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.GridDers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.GridOto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridÇakışma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.GridÖgretmen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GridDers As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GridOto As System.Windows.Forms.DataGridView
    Friend WithEvents Column27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridÇakışma As System.Windows.Forms.DataGridView
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnTümGörevleriSil As System.Windows.Forms.Button
    Friend WithEvents BtnKapat As System.Windows.Forms.Button
    Friend WithEvents BtnOtoDagitÜYE As System.Windows.Forms.Button
    Friend WithEvents CBoxGözcüSayisi As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CBoxUyeSayisi As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GridÖgretmen As System.Windows.Forms.DataGridView
    Friend WithEvents Column30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LBLsecilenÖGRT As System.Windows.Forms.Label
    Friend WithEvents CBoxDersSeç As System.Windows.Forms.CheckBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column35 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CBoxÖgrtSeç As System.Windows.Forms.CheckBox
    Friend WithEvents BtnOtoDagitGÖZCÜ As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblSecilenDERS As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtMinÖgr As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
