Partial Class Frm107GözcüAtama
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
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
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
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GridGözcüler = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column36 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LBLsecilen = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.BtnTemizle = New System.Windows.Forms.Button()
        Me.BtnGözcüKaydet = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GridTarih = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GridDigerSınavlar = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.BtnDersGözcüsil = New System.Windows.Forms.Button()
        Me.TxtSecilenÖgr = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtToplamÖgr = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.CBoxDersSeç = New System.Windows.Forms.CheckBox()
        Me.GridDers = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CBoxAynıBranş = New System.Windows.Forms.CheckBox()
        Me.BtnOtoDagit = New System.Windows.Forms.Button()
        Me.TxtMinÖgr = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboMaxGözcü = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboMinGözcü = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.BtnSaattekiGözcüSil = New System.Windows.Forms.Button()
        Me.BtnTümGözcüleriSil = New System.Windows.Forms.Button()
        Me.BtnTümGörevleriSil = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.GridÖgretmen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.GridGözcüler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.GridTarih, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridOto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridÇakışma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.GridDigerSınavlar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.GridDers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        Me.GroupBox1.Controls.Add(Me.GroupBox12)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(684, 681)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GridÖgretmen)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(3, 244)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(678, 284)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "ÖĞRETMENLER"
        '
        'GridÖgretmen
        '
        Me.GridÖgretmen.AllowUserToAddRows = False
        Me.GridÖgretmen.AllowUserToDeleteRows = False
        Me.GridÖgretmen.AllowUserToResizeColumns = False
        Me.GridÖgretmen.AllowUserToResizeRows = False
        Me.GridÖgretmen.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridÖgretmen.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgretmen.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridÖgretmen.ColumnHeadersHeight = 51
        Me.GridÖgretmen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridÖgretmen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column30, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18, Me.Column19})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridÖgretmen.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridÖgretmen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖgretmen.EnableHeadersVisualStyles = False
        Me.GridÖgretmen.Location = New System.Drawing.Point(3, 16)
        Me.GridÖgretmen.MultiSelect = False
        Me.GridÖgretmen.Name = "GridÖgretmen"
        Me.GridÖgretmen.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgretmen.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridÖgretmen.RowHeadersVisible = False
        Me.GridÖgretmen.RowTemplate.Height = 25
        Me.GridÖgretmen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridÖgretmen.Size = New System.Drawing.Size(672, 265)
        Me.GridÖgretmen.TabIndex = 0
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = "0"
        Me.Column16.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column16.FillWeight = 50.0!
        Me.Column16.HeaderText = "AKTİF YIL GÖREV SAYISI"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        '
        'Column17
        '
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = "0"
        Me.Column17.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column17.FillWeight = 25.0!
        Me.Column17.HeaderText = "ÜYE SAY"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        '
        'Column18
        '
        DataGridViewCellStyle6.Format = "N0"
        DataGridViewCellStyle6.NullValue = "0"
        Me.Column18.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column18.FillWeight = 25.0!
        Me.Column18.HeaderText = "GZC SAY"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        '
        'Column19
        '
        DataGridViewCellStyle7.Format = "N0"
        DataGridViewCellStyle7.NullValue = "0"
        Me.Column19.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column19.FillWeight = 35.0!
        Me.Column19.HeaderText = "TPLM"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GridGözcüler)
        Me.GroupBox12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(3, 528)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(678, 150)
        Me.GroupBox12.TabIndex = 3
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "ÖĞRETMENİN GÖREVLERİ"
        '
        'GridGözcüler
        '
        Me.GridGözcüler.AllowUserToAddRows = False
        Me.GridGözcüler.AllowUserToDeleteRows = False
        Me.GridGözcüler.AllowUserToResizeColumns = False
        Me.GridGözcüler.AllowUserToResizeRows = False
        Me.GridGözcüler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridGözcüler.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridGözcüler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GridGözcüler.ColumnHeadersHeight = 30
        Me.GridGözcüler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridGözcüler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn15, Me.Column32, Me.Column11, Me.Column33, Me.DataGridViewTextBoxColumn16, Me.Column34, Me.Column31, Me.Column36})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridGözcüler.DefaultCellStyle = DataGridViewCellStyle9
        Me.GridGözcüler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridGözcüler.EnableHeadersVisualStyles = False
        Me.GridGözcüler.Location = New System.Drawing.Point(3, 16)
        Me.GridGözcüler.MultiSelect = False
        Me.GridGözcüler.Name = "GridGözcüler"
        Me.GridGözcüler.ReadOnly = True
        Me.GridGözcüler.RowHeadersVisible = False
        Me.GridGözcüler.RowTemplate.Height = 25
        Me.GridGözcüler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridGözcüler.Size = New System.Drawing.Size(672, 131)
        Me.GridGözcüler.TabIndex = 0
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "SR"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "AD SOYAD"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'Column32
        '
        Me.Column32.FillWeight = 20.0!
        Me.Column32.HeaderText = "SVY"
        Me.Column32.Name = "Column32"
        Me.Column32.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.HeaderText = "DERS"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'Column33
        '
        Me.Column33.FillWeight = 40.0!
        Me.Column33.HeaderText = "TÜR"
        Me.Column33.Name = "Column33"
        Me.Column33.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn16.HeaderText = "GÖREV"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'Column34
        '
        Me.Column34.FillWeight = 45.0!
        Me.Column34.HeaderText = "TARİH"
        Me.Column34.Name = "Column34"
        Me.Column34.ReadOnly = True
        '
        'Column31
        '
        Me.Column31.FillWeight = 30.0!
        Me.Column31.HeaderText = "SAAT"
        Me.Column31.Name = "Column31"
        Me.Column31.ReadOnly = True
        '
        'Column36
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.LightCoral
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Column36.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column36.FillWeight = 25.0!
        Me.Column36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Column36.HeaderText = "SİL"
        Me.Column36.Name = "Column36"
        Me.Column36.ReadOnly = True
        Me.Column36.Text = "SİL"
        Me.Column36.UseColumnTextForButtonValue = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.LBLsecilen)
        Me.GroupBox4.Controls.Add(Me.Label111)
        Me.GroupBox4.Controls.Add(Me.BtnTemizle)
        Me.GroupBox4.Controls.Add(Me.BtnGözcüKaydet)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(3, 194)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(678, 50)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(99, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(276, 31)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Sarı: bu saatte gözcü" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mavi: bu saatte komisyon üyesi"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBLsecilen
        '
        Me.LBLsecilen.Dock = System.Windows.Forms.DockStyle.Left
        Me.LBLsecilen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLsecilen.Location = New System.Drawing.Point(63, 16)
        Me.LBLsecilen.Name = "LBLsecilen"
        Me.LBLsecilen.Size = New System.Drawing.Size(36, 31)
        Me.LBLsecilen.TabIndex = 1
        Me.LBLsecilen.Text = "0"
        Me.LBLsecilen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label111
        '
        Me.Label111.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label111.Location = New System.Drawing.Point(3, 16)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(60, 31)
        Me.Label111.TabIndex = 0
        Me.Label111.Text = "SEÇİLEN: "
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnTemizle
        '
        Me.BtnTemizle.BackColor = System.Drawing.Color.PaleTurquoise
        Me.BtnTemizle.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnTemizle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnTemizle.Location = New System.Drawing.Point(375, 16)
        Me.BtnTemizle.Name = "BtnTemizle"
        Me.BtnTemizle.Size = New System.Drawing.Size(110, 31)
        Me.BtnTemizle.TabIndex = 3
        Me.BtnTemizle.Text = "SEÇİMİ TEMİZLE"
        Me.BtnTemizle.UseVisualStyleBackColor = False
        '
        'BtnGözcüKaydet
        '
        Me.BtnGözcüKaydet.BackColor = System.Drawing.Color.GreenYellow
        Me.BtnGözcüKaydet.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnGözcüKaydet.Enabled = False
        Me.BtnGözcüKaydet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnGözcüKaydet.Location = New System.Drawing.Point(485, 16)
        Me.BtnGözcüKaydet.Name = "BtnGözcüKaydet"
        Me.BtnGözcüKaydet.Size = New System.Drawing.Size(190, 31)
        Me.BtnGözcüKaydet.TabIndex = 4
        Me.BtnGözcüKaydet.Text = "GÖZCÜ OLARAK KAYDET"
        Me.BtnGözcüKaydet.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GridTarih)
        Me.GroupBox5.Controls.Add(Me.GridOto)
        Me.GroupBox5.Controls.Add(Me.GridÇakışma)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(678, 178)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "SINAV TARİHLERİ VE SAATLERİ"
        '
        'GridTarih
        '
        Me.GridTarih.AllowUserToAddRows = False
        Me.GridTarih.AllowUserToDeleteRows = False
        Me.GridTarih.AllowUserToResizeColumns = False
        Me.GridTarih.AllowUserToResizeRows = False
        Me.GridTarih.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridTarih.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTarih.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GridTarih.ColumnHeadersHeight = 30
        Me.GridTarih.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridTarih.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.Column35, Me.DataGridViewTextBoxColumn7, Me.Column10})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridTarih.DefaultCellStyle = DataGridViewCellStyle12
        Me.GridTarih.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTarih.EnableHeadersVisualStyles = False
        Me.GridTarih.Location = New System.Drawing.Point(3, 16)
        Me.GridTarih.MultiSelect = False
        Me.GridTarih.Name = "GridTarih"
        Me.GridTarih.ReadOnly = True
        Me.GridTarih.RowHeadersVisible = False
        Me.GridTarih.RowTemplate.Height = 25
        Me.GridTarih.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTarih.Size = New System.Drawing.Size(672, 159)
        Me.GridTarih.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "SR"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 25.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "KOD"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "TARİH"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.FillWeight = 45.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "GÜN"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.FillWeight = 30.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "SAAT"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn6.FillWeight = 30.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "ÖĞR SAY"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'Column35
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column35.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column35.FillWeight = 30.0!
        Me.Column35.HeaderText = "SNV SAY"
        Me.Column35.Name = "Column35"
        Me.Column35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn7.FillWeight = 30.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "GÖZCÜ SAY"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'Column10
        '
        Me.Column10.HeaderText = "SIRA"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Visible = False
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
        Me.GridOto.Dock = System.Windows.Forms.DockStyle.Right
        Me.GridOto.EnableHeadersVisualStyles = False
        Me.GridOto.Location = New System.Drawing.Point(475, 16)
        Me.GridOto.Name = "GridOto"
        Me.GridOto.ReadOnly = True
        Me.GridOto.RowHeadersVisible = False
        Me.GridOto.Size = New System.Drawing.Size(100, 159)
        Me.GridOto.TabIndex = 1
        Me.GridOto.Visible = False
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
        DataGridViewCellStyle16.Format = "N0"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.Column29.DefaultCellStyle = DataGridViewCellStyle16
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
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÇakışma.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.GridÇakışma.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridÇakışma.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.Column25, Me.Column24, Me.Column26})
        Me.GridÇakışma.Dock = System.Windows.Forms.DockStyle.Right
        Me.GridÇakışma.EnableHeadersVisualStyles = False
        Me.GridÇakışma.Location = New System.Drawing.Point(575, 16)
        Me.GridÇakışma.Name = "GridÇakışma"
        Me.GridÇakışma.ReadOnly = True
        Me.GridÇakışma.RowHeadersVisible = False
        Me.GridÇakışma.Size = New System.Drawing.Size(100, 159)
        Me.GridÇakışma.TabIndex = 2
        Me.GridÇakışma.Visible = False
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
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.GroupBox10)
        Me.GroupBox2.Controls.Add(Me.GroupBox9)
        Me.GroupBox2.Controls.Add(Me.GroupBox8)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(684, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(580, 681)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.GridDigerSınavlar)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(3, 411)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(574, 211)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "SEÇİLEN TARİHTEKİ BÜTÜN SINAVLAR"
        '
        'GridDigerSınavlar
        '
        Me.GridDigerSınavlar.AllowUserToAddRows = False
        Me.GridDigerSınavlar.AllowUserToDeleteRows = False
        Me.GridDigerSınavlar.AllowUserToResizeColumns = False
        Me.GridDigerSınavlar.AllowUserToResizeRows = False
        Me.GridDigerSınavlar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridDigerSınavlar.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDigerSınavlar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridDigerSınavlar.ColumnHeadersHeight = 30
        Me.GridDigerSınavlar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridDigerSınavlar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column9, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridDigerSınavlar.DefaultCellStyle = DataGridViewCellStyle19
        Me.GridDigerSınavlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDigerSınavlar.EnableHeadersVisualStyles = False
        Me.GridDigerSınavlar.Location = New System.Drawing.Point(3, 16)
        Me.GridDigerSınavlar.Name = "GridDigerSınavlar"
        Me.GridDigerSınavlar.ReadOnly = True
        Me.GridDigerSınavlar.RowHeadersVisible = False
        Me.GridDigerSınavlar.RowTemplate.Height = 25
        Me.GridDigerSınavlar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridDigerSınavlar.Size = New System.Drawing.Size(568, 192)
        Me.GridDigerSınavlar.TabIndex = 0
        '
        'Column2
        '
        Me.Column2.FillWeight = 20.0!
        Me.Column2.HeaderText = "SR"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.FillWeight = 21.0!
        Me.Column9.HeaderText = "SEÇ"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "DERS"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.FillWeight = 20.0!
        Me.Column4.HeaderText = "SVY"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.FillWeight = 40.0!
        Me.Column5.HeaderText = "TÜR"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.FillWeight = 60.0!
        Me.Column6.HeaderText = "SINAV ADI"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.FillWeight = 25.0!
        Me.Column7.HeaderText = "ÖĞR SAY"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.BtnDersGözcüsil)
        Me.GroupBox9.Controls.Add(Me.TxtSecilenÖgr)
        Me.GroupBox9.Controls.Add(Me.Label5)
        Me.GroupBox9.Controls.Add(Me.TxtToplamÖgr)
        Me.GroupBox9.Controls.Add(Me.Label6)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox9.Location = New System.Drawing.Point(3, 361)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(574, 50)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        '
        'BtnDersGözcüsil
        '
        Me.BtnDersGözcüsil.BackColor = System.Drawing.Color.LightCoral
        Me.BtnDersGözcüsil.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnDersGözcüsil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnDersGözcüsil.Location = New System.Drawing.Point(381, 16)
        Me.BtnDersGözcüsil.Name = "BtnDersGözcüsil"
        Me.BtnDersGözcüsil.Size = New System.Drawing.Size(190, 31)
        Me.BtnDersGözcüsil.TabIndex = 4
        Me.BtnDersGözcüsil.Text = "SINAVIN GÖZCÜLERİNİ SİL"
        Me.BtnDersGözcüsil.UseVisualStyleBackColor = False
        '
        'TxtSecilenÖgr
        '
        Me.TxtSecilenÖgr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtSecilenÖgr.Location = New System.Drawing.Point(290, 19)
        Me.TxtSecilenÖgr.Name = "TxtSecilenÖgr"
        Me.TxtSecilenÖgr.ReadOnly = True
        Me.TxtSecilenÖgr.Size = New System.Drawing.Size(47, 20)
        Me.TxtSecilenÖgr.TabIndex = 3
        Me.TxtSecilenÖgr.Text = "0"
        Me.TxtSecilenÖgr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(178, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Seçilen Öğrenci Sayısı:"
        '
        'TxtToplamÖgr
        '
        Me.TxtToplamÖgr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtToplamÖgr.Location = New System.Drawing.Point(118, 19)
        Me.TxtToplamÖgr.Name = "TxtToplamÖgr"
        Me.TxtToplamÖgr.ReadOnly = True
        Me.TxtToplamÖgr.Size = New System.Drawing.Size(47, 20)
        Me.TxtToplamÖgr.TabIndex = 1
        Me.TxtToplamÖgr.Text = "0"
        Me.TxtToplamÖgr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Toplam Öğrenci Sayısı:"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CBoxDersSeç)
        Me.GroupBox8.Controls.Add(Me.GridDers)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(3, 111)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(574, 250)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "SEÇİLEN SAATTEKİ SINAVLAR"
        '
        'CBoxDersSeç
        '
        Me.CBoxDersSeç.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBoxDersSeç.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxDersSeç.Location = New System.Drawing.Point(36, 18)
        Me.CBoxDersSeç.Name = "CBoxDersSeç"
        Me.CBoxDersSeç.Size = New System.Drawing.Size(41, 36)
        Me.CBoxDersSeç.TabIndex = 1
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
        Me.GridDers.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.GridDers.ColumnHeadersHeight = 44
        Me.GridDers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridDers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.Column8, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.Column1, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridDers.DefaultCellStyle = DataGridViewCellStyle21
        Me.GridDers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDers.EnableHeadersVisualStyles = False
        Me.GridDers.Location = New System.Drawing.Point(3, 16)
        Me.GridDers.Name = "GridDers"
        Me.GridDers.ReadOnly = True
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDers.RowHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.GridDers.RowHeadersVisible = False
        Me.GridDers.RowTemplate.Height = 25
        Me.GridDers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridDers.Size = New System.Drawing.Size(568, 231)
        Me.GridDers.TabIndex = 0
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "SR"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.FillWeight = 21.0!
        Me.Column8.HeaderText = "SEÇ"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "DERS"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn11.HeaderText = "SVY"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.FillWeight = 40.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "TÜR"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.FillWeight = 60.0!
        Me.Column1.HeaderText = "SINAV ADI"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn13.FillWeight = 25.0!
        Me.DataGridViewTextBoxColumn13.HeaderText = "ÖĞR SAY"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn14.FillWeight = 25.0!
        Me.DataGridViewTextBoxColumn14.HeaderText = "GÖZCÜ SAY"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CBoxAynıBranş)
        Me.GroupBox3.Controls.Add(Me.BtnOtoDagit)
        Me.GroupBox3.Controls.Add(Me.TxtMinÖgr)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.ComboMaxGözcü)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.ComboMinGözcü)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(574, 95)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "OTOMATİK GÖZCÜ DAĞITIMI"
        '
        'CBoxAynıBranş
        '
        Me.CBoxAynıBranş.AutoSize = True
        Me.CBoxAynıBranş.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxAynıBranş.Location = New System.Drawing.Point(9, 62)
        Me.CBoxAynıBranş.Name = "CBoxAynıBranş"
        Me.CBoxAynıBranş.Size = New System.Drawing.Size(139, 17)
        Me.CBoxAynıBranş.TabIndex = 6
        Me.CBoxAynıBranş.Text = "Aynı branştan gözcü ata"
        Me.CBoxAynıBranş.UseVisualStyleBackColor = True
        '
        'BtnOtoDagit
        '
        Me.BtnOtoDagit.BackColor = System.Drawing.Color.GreenYellow
        Me.BtnOtoDagit.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnOtoDagit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnOtoDagit.Location = New System.Drawing.Point(421, 16)
        Me.BtnOtoDagit.Name = "BtnOtoDagit"
        Me.BtnOtoDagit.Size = New System.Drawing.Size(150, 76)
        Me.BtnOtoDagit.TabIndex = 7
        Me.BtnOtoDagit.Text = "GÖZCÜLERİ OTOMATİK DAĞIT"
        Me.BtnOtoDagit.UseVisualStyleBackColor = False
        '
        'TxtMinÖgr
        '
        Me.TxtMinÖgr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtMinÖgr.Location = New System.Drawing.Point(265, 60)
        Me.TxtMinÖgr.Name = "TxtMinÖgr"
        Me.TxtMinÖgr.Size = New System.Drawing.Size(47, 20)
        Me.TxtMinÖgr.TabIndex = 5
        Me.TxtMinÖgr.Text = "15"
        Me.TxtMinÖgr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(165, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Öğrenciye 1 Gözcü:"
        '
        'ComboMaxGözcü
        '
        Me.ComboMaxGözcü.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboMaxGözcü.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ComboMaxGözcü.FormattingEnabled = True
        Me.ComboMaxGözcü.Location = New System.Drawing.Point(265, 27)
        Me.ComboMaxGözcü.Name = "ComboMaxGözcü"
        Me.ComboMaxGözcü.Size = New System.Drawing.Size(47, 21)
        Me.ComboMaxGözcü.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(165, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "En Çok Gözcü:"
        '
        'ComboMinGözcü
        '
        Me.ComboMinGözcü.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboMinGözcü.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ComboMinGözcü.FormattingEnabled = True
        Me.ComboMinGözcü.Location = New System.Drawing.Point(100, 27)
        Me.ComboMinGözcü.Name = "ComboMinGözcü"
        Me.ComboMinGözcü.Size = New System.Drawing.Size(47, 21)
        Me.ComboMinGözcü.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "En Az Gözcü:"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.BtnKapat)
        Me.GroupBox6.Controls.Add(Me.BtnTümGörevleriSil)
        Me.GroupBox6.Controls.Add(Me.BtnTümGözcüleriSil)
        Me.GroupBox6.Controls.Add(Me.BtnSaattekiGözcüSil)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox6.Location = New System.Drawing.Point(3, 622)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(574, 56)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        '
        'BtnSaattekiGözcüSil
        '
        Me.BtnSaattekiGözcüSil.BackColor = System.Drawing.Color.LightCoral
        Me.BtnSaattekiGözcüSil.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSaattekiGözcüSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSaattekiGözcüSil.Location = New System.Drawing.Point(3, 16)
        Me.BtnSaattekiGözcüSil.Name = "BtnSaattekiGözcüSil"
        Me.BtnSaattekiGözcüSil.Size = New System.Drawing.Size(135, 37)
        Me.BtnSaattekiGözcüSil.TabIndex = 0
        Me.BtnSaattekiGözcüSil.Text = "BU SAATTEKİ GÖZCÜLERİ SİL"
        Me.BtnSaattekiGözcüSil.UseVisualStyleBackColor = False
        '
        'BtnTümGözcüleriSil
        '
        Me.BtnTümGözcüleriSil.BackColor = System.Drawing.Color.LightCoral
        Me.BtnTümGözcüleriSil.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnTümGözcüleriSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnTümGözcüleriSil.Location = New System.Drawing.Point(138, 16)
        Me.BtnTümGözcüleriSil.Name = "BtnTümGözcüleriSil"
        Me.BtnTümGözcüleriSil.Size = New System.Drawing.Size(135, 37)
        Me.BtnTümGözcüleriSil.TabIndex = 1
        Me.BtnTümGözcüleriSil.Text = "BÜTÜN GÖZCÜLERİ SİL"
        Me.BtnTümGözcüleriSil.UseVisualStyleBackColor = False
        '
        'BtnTümGörevleriSil
        '
        Me.BtnTümGörevleriSil.BackColor = System.Drawing.Color.LightCoral
        Me.BtnTümGörevleriSil.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnTümGörevleriSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnTümGörevleriSil.Location = New System.Drawing.Point(273, 16)
        Me.BtnTümGörevleriSil.Name = "BtnTümGörevleriSil"
        Me.BtnTümGörevleriSil.Size = New System.Drawing.Size(150, 37)
        Me.BtnTümGörevleriSil.TabIndex = 2
        Me.BtnTümGörevleriSil.Text = "BÜTÜN GÖREVLERİ (ÜYE - GÖZCÜ)  SİL"
        Me.BtnTümGörevleriSil.UseVisualStyleBackColor = False
        '
        'BtnKapat
        '
        Me.BtnKapat.BackColor = System.Drawing.Color.PaleTurquoise
        Me.BtnKapat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnKapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKapat.Location = New System.Drawing.Point(423, 16)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(148, 37)
        Me.BtnKapat.TabIndex = 3
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = False
        '
        'Frm107GözcüAtama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1264, 681)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1020, 600)
        Me.Name = "Frm107GözcüAtama"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GÖZCÜ ATAMA"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.GridÖgretmen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        CType(Me.GridGözcüler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.GridTarih, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridOto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridÇakışma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.GridDigerSınavlar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.GridDers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GridÖgretmen As DataGridView
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label111 As Label
    Friend WithEvents BtnTemizle As Button
    Friend WithEvents BtnGözcüKaydet As Button
    Friend WithEvents BtnTümGörevleriSil As Button
    Friend WithEvents BtnSaattekiGözcüSil As Button
    Friend WithEvents BtnKapat As Button
    Friend WithEvents BtnTümGözcüleriSil As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TxtMinÖgr As TextBox
    Friend WithEvents BtnOtoDagit As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents ComboMaxGözcü As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents ComboMinGözcü As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents GridDers As DataGridView
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents TxtToplamÖgr As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtSecilenÖgr As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents BtnDersGözcüsil As Button
    Friend WithEvents GridTarih As DataGridView
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents GridDigerSınavlar As DataGridView
    Friend WithEvents GridOto As DataGridView
    Friend WithEvents Column27 As DataGridViewTextBoxColumn
    Friend WithEvents Column28 As DataGridViewTextBoxColumn
    Friend WithEvents Column29 As DataGridViewTextBoxColumn
    Friend WithEvents GridÇakışma As DataGridView
    Friend WithEvents Column20 As DataGridViewTextBoxColumn
    Friend WithEvents Column21 As DataGridViewTextBoxColumn
    Friend WithEvents Column22 As DataGridViewTextBoxColumn
    Friend WithEvents Column23 As DataGridViewTextBoxColumn
    Friend WithEvents Column25 As DataGridViewTextBoxColumn
    Friend WithEvents Column24 As DataGridViewTextBoxColumn
    Friend WithEvents Column26 As DataGridViewTextBoxColumn
    Friend WithEvents LBLsecilen As Label
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewCheckBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Label7 As Label
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents GridGözcüler As DataGridView
    Friend WithEvents Column30 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewCheckBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column15 As DataGridViewTextBoxColumn
    Friend WithEvents Column16 As DataGridViewTextBoxColumn
    Friend WithEvents Column17 As DataGridViewTextBoxColumn
End Class
