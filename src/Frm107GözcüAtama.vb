' Declares a Windows Forms form class marked as maintained by the designer, holding the grid
' columns and check boxes it exposes through WithEvents fields and a block of private form-level
' fields. The fields are String, Integer, Boolean, Double and DataTable values that keep their
' state for as long as the form instance lives, so a value set in one handler is still seen by the
' next.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm107GözcüAtama
    Inherits System.Windows.Forms.Form

    'Windows Form Tasarımcısı için gereklidir.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses in this class bind to these controls, and assigning a
    ''' new object to a field moves those handlers onto it.
    ''' </summary>
    Friend WithEvents Column18 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' CheckedChanged on these boxes fires when Checked is set from code as well as on a user
    ''' click.
    ''' </summary>
    Friend WithEvents CBoxAynıBranş As Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column35 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column32 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column33 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column34 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column31 As Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Clicks on this column's buttons surface through the owning grid's CellContentClick or
    ''' CellClick events, since the column raises none itself.
    ''' </summary>
    Friend WithEvents Column36 As Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents CBoxDersSeç As Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn8 As Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check box cell change stays uncommitted until the cell leaves edit mode, unless the grid
    ''' commits it earlier.
    ''' </summary>
    Friend WithEvents Column8 As Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level makes these Private fields; Booleans start False, numbers at zero, and
    ''' Strings and the DataTable as Nothing until assigned.
    ''' </summary>
    Dim Sıralama As Boolean
    Dim OtoÇkşKontrol As Boolean
    Dim ÖgrtBitti As Boolean
    Dim SınavKodu As String
    Dim SınavTarihi As String
    Dim SınavGünü As String
    Dim SınavSaati As String
    Dim SınavDersAdı As String
    Dim SınavDersSeviye As String
    Dim SınavDersTürü As String
    Dim SınavDersSınavAdı As String
    Dim ÖgrSayısı As String
    Dim ÖgretmenKod As String
    Dim ÖgretmenAd As String
    Dim ÖgretmenBranş As String
    Dim GörevAdı As String
    Dim GözcüDersAdı As String
    Dim GözcüDersleri As String
    Dim ÇkşText As String
    Dim ÖgrSay As Integer
    Dim ÜS As Integer
    Dim GS As Integer
    Dim TP As Integer
    Dim DrsGS As Integer
    Dim RnGöz As Integer
    Dim RnÜye As Integer
    Dim MinGözcü As Integer
    Dim MaxGözcü As Integer
    ''' <summary>
    ''' Assigning this Double to an Integer rounds half to even under implicit conversion.
    ''' </summary>
    Dim MinÖgr As Double
    Dim GözcüSay As Integer
    Dim OGözcüSayısı As Integer
    Dim Deneme As Integer
    Dim DersGözcüSayısı As Integer
    Dim RowindTRH As Integer
    Dim DrsÜS As Integer
    Dim Yıl As String
    Dim OTObranş As Boolean
    ''' <summary>
    ''' Touching rows or columns before a table is assigned raises NullReferenceException.
    ''' </summary>
    Dim OTOtable As DataTable
    Dim OtoYer As Integer
End Class
