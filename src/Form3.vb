' Fills a progress bar one step per timer tick and shows two hidden buttons once the bar reaches
' its maximum.
Namespace LandeVel
Public Class Form3

    Private Sub form3_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ProgressBar1.Increment(1)
        ' Increment stops at Maximum, so on every later tick this test stays true and the buttons
        ' are shown again.
        If ProgressBar1.Value = ProgressBar1.Maximum Then
            Button1.Show()
            Button2.Show()
        End If
    End Sub


    Private Sub WigWagOptions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
End Namespace
