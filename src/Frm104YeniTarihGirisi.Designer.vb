<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm104YeniTarihGirisi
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
      Me.GroupBox2 = New System.Windows.Forms.GroupBox()
      Me.BtnKapat = New System.Windows.Forms.Button()
      Me.BtnKaydet = New System.Windows.Forms.Button()
      Me.ComboSinavSayisi = New System.Windows.Forms.ComboBox()
      Me.ComboOtoDgt = New System.Windows.Forms.ComboBox()
      Me.TxtGün = New System.Windows.Forms.TextBox()
      Me.DTtarih = New System.Windows.Forms.DateTimePicker()
      Me.Label6 = New System.Windows.Forms.Label()
      Me.Label5 = New System.Windows.Forms.Label()
      Me.Label4 = New System.Windows.Forms.Label()
      Me.Label3 = New System.Windows.Forms.Label()
      Me.Label2 = New System.Windows.Forms.Label()
      Me.TxtKod = New System.Windows.Forms.TextBox()
      Me.Label1 = New System.Windows.Forms.Label()
      Me.DTsaat = New System.Windows.Forms.DateTimePicker()
      Me.GroupBox2.SuspendLayout()
      Me.SuspendLayout()
      '
      'GroupBox2
      '
      Me.GroupBox2.Controls.Add(Me.DTsaat)
      Me.GroupBox2.Controls.Add(Me.BtnKapat)
      Me.GroupBox2.Controls.Add(Me.BtnKaydet)
      Me.GroupBox2.Controls.Add(Me.ComboSinavSayisi)
      Me.GroupBox2.Controls.Add(Me.ComboOtoDgt)
      Me.GroupBox2.Controls.Add(Me.TxtGün)
      Me.GroupBox2.Controls.Add(Me.DTtarih)
      Me.GroupBox2.Controls.Add(Me.Label6)
      Me.GroupBox2.Controls.Add(Me.Label5)
      Me.GroupBox2.Controls.Add(Me.Label4)
      Me.GroupBox2.Controls.Add(Me.Label3)
      Me.GroupBox2.Controls.Add(Me.Label2)
      Me.GroupBox2.Controls.Add(Me.TxtKod)
      Me.GroupBox2.Controls.Add(Me.Label1)
      Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
      Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
      Me.GroupBox2.Name = "GroupBox2"
      Me.GroupBox2.Size = New System.Drawing.Size(460, 324)
      Me.GroupBox2.TabIndex = 1
      Me.GroupBox2.TabStop = False
      '
      'BtnKapat
      '
      Me.BtnKapat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.BtnKapat.BackColor = System.Drawing.Color.White
      Me.BtnKapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.BtnKapat.Location = New System.Drawing.Point(224, 264)
      Me.BtnKapat.Name = "BtnKapat"
      Me.BtnKapat.Size = New System.Drawing.Size(215, 34)
      Me.BtnKapat.TabIndex = 0
      Me.BtnKapat.Text = "KAPAT"
      Me.BtnKapat.UseVisualStyleBackColor = True
      '
      'BtnKaydet
      '
      Me.BtnKaydet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.BtnKaydet.BackColor = System.Drawing.Color.White
      Me.BtnKaydet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.BtnKaydet.Location = New System.Drawing.Point(224, 224)
      Me.BtnKaydet.Name = "BtnKaydet"
      Me.BtnKaydet.Size = New System.Drawing.Size(215, 34)
      Me.BtnKaydet.TabIndex = 7
      Me.BtnKaydet.Text = "KAYDET / DEĞİŞTİR"
      Me.BtnKaydet.UseVisualStyleBackColor = True
      '
      'ComboSinavSayisi
      '
      Me.ComboSinavSayisi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.ComboSinavSayisi.BackColor = System.Drawing.SystemColors.Control
      Me.ComboSinavSayisi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.ComboSinavSayisi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.ComboSinavSayisi.FormattingEnabled = True
      Me.ComboSinavSayisi.Location = New System.Drawing.Point(224, 172)
      Me.ComboSinavSayisi.Name = "ComboSinavSayisi"
      Me.ComboSinavSayisi.Size = New System.Drawing.Size(215, 26)
      Me.ComboSinavSayisi.TabIndex = 6
      '
      'ComboOtoDgt
      '
      Me.ComboOtoDgt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.ComboOtoDgt.BackColor = System.Drawing.SystemColors.Control
      Me.ComboOtoDgt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.ComboOtoDgt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.ComboOtoDgt.FormattingEnabled = True
      Me.ComboOtoDgt.Location = New System.Drawing.Point(224, 141)
      Me.ComboOtoDgt.Name = "ComboOtoDgt"
      Me.ComboOtoDgt.Size = New System.Drawing.Size(215, 26)
      Me.ComboOtoDgt.TabIndex = 5
      '
      'TxtGün
      '
      Me.TxtGün.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.TxtGün.Enabled = False
      Me.TxtGün.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.TxtGün.Location = New System.Drawing.Point(224, 83)
      Me.TxtGün.Name = "TxtGün"
      Me.TxtGün.Size = New System.Drawing.Size(215, 24)
      Me.TxtGün.TabIndex = 3
      '
      'DTtarih
      '
      Me.DTtarih.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.DTtarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.DTtarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
      Me.DTtarih.Location = New System.Drawing.Point(224, 54)
      Me.DTtarih.MinDate = New Date(2020, 1, 1, 0, 0, 0, 0)
      Me.DTtarih.Name = "DTtarih"
      Me.DTtarih.Size = New System.Drawing.Size(215, 24)
      Me.DTtarih.TabIndex = 2
      Me.DTtarih.Value = New Date(2022, 5, 1, 13, 24, 45, 0)
      '
      'Label6
      '
      Me.Label6.AutoSize = True
      Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.Label6.Location = New System.Drawing.Point(21, 179)
      Me.Label6.Name = "Label6"
      Me.Label6.Size = New System.Drawing.Size(184, 13)
      Me.Label6.TabIndex = 6
      Me.Label6.Text = "OTURUMDAKİ MAX SINAV SAYISI :"
      '
      'Label5
      '
      Me.Label5.AutoSize = True
      Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.Label5.Location = New System.Drawing.Point(21, 148)
      Me.Label5.Name = "Label5"
      Me.Label5.Size = New System.Drawing.Size(117, 13)
      Me.Label5.TabIndex = 5
      Me.Label5.Text = "OTOMATİK DAĞITIM :"
      '
      'Label4
      '
      Me.Label4.AutoSize = True
      Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.Label4.Location = New System.Drawing.Point(22, 119)
      Me.Label4.Name = "Label4"
      Me.Label4.Size = New System.Drawing.Size(79, 13)
      Me.Label4.TabIndex = 4
      Me.Label4.Text = "SINAV SAATİ :"
      '
      'Label3
      '
      Me.Label3.AutoSize = True
      Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.Label3.Location = New System.Drawing.Point(21, 90)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(80, 13)
      Me.Label3.TabIndex = 3
      Me.Label3.Text = "SINAV GÜNÜ :"
      '
      'Label2
      '
      Me.Label2.AutoSize = True
      Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.Label2.Location = New System.Drawing.Point(21, 61)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(84, 13)
      Me.Label2.TabIndex = 2
      Me.Label2.Text = "SINAV TARİHİ :"
      '
      'TxtKod
      '
      Me.TxtKod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.TxtKod.Enabled = False
      Me.TxtKod.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.TxtKod.Location = New System.Drawing.Point(224, 25)
      Me.TxtKod.Name = "TxtKod"
      Me.TxtKod.Size = New System.Drawing.Size(78, 24)
      Me.TxtKod.TabIndex = 1
      '
      'Label1
      '
      Me.Label1.AutoSize = True
      Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.Label1.Location = New System.Drawing.Point(21, 32)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(79, 13)
      Me.Label1.TabIndex = 0
      Me.Label1.Text = "SINAV KODU :"
      '
      'DTsaat
      '
      Me.DTsaat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.DTsaat.CustomFormat = "HH:mm"
      Me.DTsaat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
      Me.DTsaat.Format = System.Windows.Forms.DateTimePickerFormat.Custom
      Me.DTsaat.Location = New System.Drawing.Point(224, 112)
      Me.DTsaat.MinDate = New Date(2020, 1, 1, 0, 0, 0, 0)
      Me.DTsaat.Name = "DTsaat"
      Me.DTsaat.ShowUpDown = True
      Me.DTsaat.Size = New System.Drawing.Size(78, 24)
      Me.DTsaat.TabIndex = 8
      Me.DTsaat.Value = New Date(2022, 5, 1, 13, 24, 45, 0)
      '
      'Frm104YeniTarihGirisi
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.Aquamarine
      Me.ClientSize = New System.Drawing.Size(460, 324)
      Me.Controls.Add(Me.GroupBox2)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "Frm104YeniTarihGirisi"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "TARİH GİRİŞİ"
      Me.GroupBox2.ResumeLayout(False)
      Me.GroupBox2.PerformLayout()
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
   Friend WithEvents BtnKapat As System.Windows.Forms.Button
   Friend WithEvents BtnKaydet As System.Windows.Forms.Button
   Friend WithEvents ComboOtoDgt As System.Windows.Forms.ComboBox
   Friend WithEvents TxtGün As System.Windows.Forms.TextBox
   Friend WithEvents DTtarih As System.Windows.Forms.DateTimePicker
   Friend WithEvents Label6 As System.Windows.Forms.Label
   Friend WithEvents Label5 As System.Windows.Forms.Label
   Friend WithEvents Label4 As System.Windows.Forms.Label
   Friend WithEvents Label3 As System.Windows.Forms.Label
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents TxtKod As System.Windows.Forms.TextBox
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents ComboSinavSayisi As System.Windows.Forms.ComboBox
   Friend WithEvents DTsaat As System.Windows.Forms.DateTimePicker
End Class
