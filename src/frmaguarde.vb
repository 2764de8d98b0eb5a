''' <summary>
''' Waiting window: the designer builds the message and marquee bar, janelaaguarde2 shrinks the
''' window, and the bar timer's tick steps the bar forward.
''' </summary>
Public Class frmaguarde
    Private Sub frmaguarde_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Sub janelaaguarde2()
        barraprogresso.Style = ProgressBarStyle.Marquee
        Me.Height = 100
        Me.Width = 315
        ' Lets the resize repaint before the caller's work blocks the UI thread.
        Application.DoEvents()
    End Sub

    Private Sub barraprogresso_Click(sender As Object, e As EventArgs) Handles barraprogresso.Click

    End Sub

    Private Sub tempobarra_Tick(sender As Object, e As EventArgs) Handles tempobarra.Tick
        ' Wraps to 0 first so adding 1 never passes Maximum; with the default 100, a tick at 100
        ' gives 1.
        If barraprogresso.Value >= barraprogresso.Maximum Then
            barraprogresso.Value = 0
        End If
        barraprogresso.Value += 1
    End Sub

End Class
