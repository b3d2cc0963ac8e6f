''' <summary>
''' Splash form that opens Form1 and closes itself on each timer tick; clicking the picture moves it
''' to the top and clears its top-level and topmost flags.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Top = 0
        Me.TopLevel = False
        Me.TopMost = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        Form1.Show()
        Me.Close()


    End Sub

End Class
