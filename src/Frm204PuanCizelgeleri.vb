' Designer-side half of a Windows Forms form, holding its controls as WithEvents fields plus eight
' private strings and two private integers shared by the whole form. The constructor builds the
' controls through InitializeComponent, and Dispose releases the components container before the
' base Form cleanup. Because the control fields are WithEvents, Handles clauses elsewhere in the
' partial class can bind to their events.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm204PuanCizelgeleri
    Inherits System.Windows.Forms.Form

    'Windows Form Designer tarafından gerekli.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CBoxTarihSec As CheckBox
    Friend WithEvents GridTarih As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewCheckBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column15 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents BtnKapat As Button
    Friend WithEvents BtnYazdir As Button
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GridÜye As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents GridÖgrenciler As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents CBoxSözlü As CheckBox
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton

    ''' <summary>
    ''' One Dim line declares all eight names as String; each starts as Nothing until assigned.
    ''' </summary>
    Dim SınavKodu, SınavTarihi, SınavGünü, SınavSaati, SınavDersAdı, SınavDersSeviye, SınavDersTürü, SınavDersSınavAdı As String
    ''' <summary>
    ''' Both integers start at 0, which is also a valid first-row index.
    ''' </summary>
    Dim RowindTRH, RowindDRS As Integer

    ''' <summary>
    ''' InitializeComponent must run first, since every control field stays Nothing until it creates
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Form disposal run even if disposing components throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True) and only when
            ' it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
