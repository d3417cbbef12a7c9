Public Class AutoMessage

    Public Sub New(msBaşlık As String, mesaj As String, imageİndex As Integer, xSayac As Integer)
        InitializeComponent()
        Me.Text = msBaşlık
        Me.LBLmesaj.Text = mesaj
        ' Each unit of xSayac adds 300 ring steps, e.g. xSayac 2 gives a maximum of 600.
        Sayac = xSayac * 300
    End Sub
    Private mSayac As Integer
    Private Sayac As Integer

    Private Sub AutoMessage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterScreen
        mSayac = 0
        Timer1.Enabled = True
        Me.CircleBar1.Value = 0
        Me.CircleBar1.Maximum = Sayac
        System.Media.SystemSounds.Beep.Play()
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        mSayac += 1
    End Sub

    Private Sub LBLmesaj_MouseMove(sender As Object, e As MouseEventArgs) Handles LBLmesaj.MouseMove
    End Sub

    Private Sub AutoMessage_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' The loop runs on the UI thread and DoEvents lets the ring repaint between steps. Timer1
        ' counts seconds, and each second lets 300 more steps through, so xSayac is the seconds
        ' the message stays; the last step, where i equals Sayac, closes the form.
        For i As Integer = 0 To Sayac
            Do While mSayac * 300 < i AndAlso Not Me.IsDisposed
                Application.DoEvents()
                System.Threading.Thread.Sleep(1)
            Loop
            If Me.IsDisposed Then Exit Sub
            Me.CircleBar1.Value = i
            Application.DoEvents()
            If Not (i < Sayac) Then Me.Close()
        Next
    End Sub
End Class
