' Defines a Windows Forms form that holds grids in group boxes, a check box and a label, plus
' form-level string, row-index and iTextSharp PDF fields. The constructor builds the controls
' through InitializeComponent, and Dispose releases the component container before the base form
' cleans up. The string, index and PDF fields are declared here but never assigned, so they keep
' their defaults until other code sets them.
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm202TutanakCizelge
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this partial class attach to these controls' events with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GridÖgrenciler As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GridÜye As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GridRaporlar As System.Windows.Forms.DataGridView
    Friend WithEvents CBoxRaporSeç As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' These strings start as Nothing, not as empty strings, until something assigns them.
    ''' </summary>
    Dim SınavKodu As String
    Dim SınavTarihi As String
    Dim SınavGünü As String
    Dim SınavSaati As String
    Dim SınavSeviyeDers As String
    Dim SınavTürü As String
    Dim SınavAdı As String
    ''' <summary>
    ''' These integers start at 0, which is also the index of the first grid row, so the default
    ''' can't be told apart from a real choice of row 0.
    ''' </summary>
    Dim RowindDRS As Integer
    Dim RowindRPR As Integer

    ''' <summary>
    ''' The iTextSharp document, cell and font fields live as long as the form, so any method of
    ''' this class can share them.
    ''' </summary>
    Dim raporum As Document
    Dim cell As PdfPCell
    Dim tahoma As BaseFont
    Dim Font20b As Font
    Dim Font16b As Font
    Dim Font9b As Font
    Dim Font8b As Font
    Dim Font7b As Font
    Dim Font6b As Font
    Dim Font9 As Font
    Dim Font8 As Font
    Dim Font7 As Font
    Dim Font6 As Font
    Dim Font9i As Font
    Dim Font8i As Font
    Dim Font7i As Font
    Dim Font6i As Font

    Dim Yazi As String

    ''' <summary>
    ''' InitializeComponent must run first, because the control fields stay Nothing until it creates
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base form's Dispose run even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose, and the Nothing check covers a
            ' form that never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
