' A tool-launcher form: each of its three buttons hands a GUI tool name to Main.proceed with
' ProcessType.runInternalStandard_v2, an empty third argument and "Audio" as the last argument,
' while the form's load, key and close events only log through Main.Print.
Imports SharedResources
Public Class Audio

    Private Sub Audio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Main.Print("Audio form opened")
    End Sub


    Private Sub Audio_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
        Main.Print(e.KeyCode)
    End Sub

    Private Sub Audio_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles MyBase.PreviewKeyDown

    End Sub

    Private Sub Audio_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Runs on every close path, including Escape, so Main regains focus before the close is
        ' logged.
        Main.Focus()
        Main.Print("Audio form close")
    End Sub

    Private Sub btn_WAVToLIP_Click(sender As Object, e As EventArgs) Handles btn_WAVToLIP.Click
        Main.proceed(Main.ProcessType.runInternalStandard_v2, "WAVToLIPGUI", "", "Audio")
    End Sub

    Private Sub btn_WAVToWSS_Click(sender As Object, e As EventArgs) Handles btn_WAVToWSS.Click
        Main.proceed(Main.ProcessType.runInternalStandard_v2, "WAVToWSSGUI", "", "Audio")
    End Sub

    Private Sub btn_WSSDecoder_Click(sender As Object, e As EventArgs) Handles btn_WSSDecoder.Click
        Main.proceed(Main.ProcessType.runInternalStandard_v2, "WSSDecoderGUI", "", "Audio")
    End Sub
End Class
