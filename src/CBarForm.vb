''' <summary>
''' Shows a ring that advances one step per Timer1 tick from zero up to the constructor's maximum,
''' then closes itself.
''' </summary>
Public Class CBarForm

    Private Max As Integer
    Public Sub New(xMaximum As Integer)
        InitializeComponent()
        Me.Max = xMaximum
    End Sub

    Private Sub CBarForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CircleBar1.Value = 0
        Me.CircleBar1.Maximum = Max
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        CircleBar1.Value += 1
        ' For a maximum of 3, the third tick brings Value to 3 and closes the form.
        If Not (CircleBar1.Value < CircleBar1.Maximum) Then Me.Close()
    End Sub
End Class
