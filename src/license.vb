''' <summary>
''' EULA window that disables Main while it is open and re-enables it from a closing handler.
''' Agreeing signs the license and closes the window. A user close without agreeing is cancelled and
''' destroys the license. The disagree button exits the application if the license is unsigned, and
''' otherwise returns to Main.
''' </summary>
Public Class license
    ''' <summary>
    ''' Set before each programmatic close so the closing guard lets it pass; being Shared, it stays
    ''' True for later instances.
    ''' </summary>
    Private Shared _clicked As Boolean = False

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_AgreeEULA.Click
        _clicked = True
        arma3tools_common.license.sign()
        Me.Close()
    End Sub

    Private Sub license_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Main.Enabled = True Then
            Main.Enabled = False
        End If
    End Sub

    Private Sub License_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only user-initiated closes are blocked, and only until a button has set _clicked.
        If e.CloseReason = CloseReason.UserClosing And Not _clicked Then
            e.Cancel = True
            arma3tools_common.license.destroy()
        End If
    End Sub

    Private Sub devp_close(sender As Object, e As EventArgs) Handles Me.FormClosing
        If Main.Enabled = False Then
            Main.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btn_disagreeOrHide.Click
        If Not arma3tools_common.license.isSigned() Then
            arma3tools_common.license.destroy()
            Application.Exit()
            Me.Close()
        Else
            ' Consent is already given, so this close hides the window as Yes does.
            _clicked = True
            Main.Show()
            Main.Focus()
            Me.Close()
        End If
    End Sub
End Class
