' Lets the user pick one Work Drive action with radio buttons, asks for confirmation in a message
' box, and on Yes launches the workdrive tool through runInternal.standard. Each radio handler
' sets _mode and _argument together. btnRun_Click passes _mode to AskUser to pick the prompt, then
' runs the tool with whatever _argument holds. The main window stays disabled while this window is
' open.
Imports System.Text.RegularExpressions

Public Class ProjectDrive
    ''' <summary>
    ''' _mode selects the prompt in AskUser and _argument is the command-line text for the tool; the
    ''' defaults match the debug option that the Load handler checks.
    ''' </summary>
    Private _mode As Integer = 5
    Private _argument As String = ""

    '
    '   This window;
    '

    Private Sub devp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Disabling Main makes this window behave modally until devp_close enables it again.
        Main.Enabled = False
        RadioButton_debug.Checked = True
        Me.Focus()
    End Sub

    Private Sub devp_close(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        Main.Focus()
        Main.Enabled = True
    End Sub


    '
    '   Command buttons;
    '

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btn_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        System.Diagnostics.Process.Start("https://community.bistudio.com/wiki/Work_Drive")
    End Sub

    Private Sub RadioButton_install_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_install.CheckedChanged
        _mode = 2
        _argument = "/installBuldozer /y"
    End Sub

    Private Sub RadioButton_mount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_mount.CheckedChanged
        _mode = 3
        _argument = "/mount " & "/y"
    End Sub

    Private Sub RadioButton_extract_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_extract.CheckedChanged
        _mode = 4
        _argument = "/extractGameData"
    End Sub

    Private Sub RadioButton_debug_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton_debug.CheckedChanged
        _mode = 5
        _argument = ""
    End Sub

    Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click

        ' Only a Yes answer launches the tool, and it uses _argument as it stands after AskUser,
        ' which extract mode rewrites during the prompt.
        configuration.Result = AskUser(_mode)

        If configuration.Result = MsgBoxResult.Yes Then
            runInternal.standard("workdrive", "workdrive", _argument, False)
        Else
            Exit Sub
        End If

    End Sub

    Private Function AskUser(ByVal mode As Integer) As DialogResult

        Dim icon As MessageBoxIcon = MessageBoxIcon.Question
        Dim msg As String

        Select Case mode

            Case 2
                msg = "This will update your Buldozer Installation."

            Case 3
                msg = "This will mount the Project drive."

            Case 4
                ' Extract asks two questions, and its helper also rebuilds _argument from the
                ' answers.
                Return AskUserExtractGameData()

            Case 5
                msg = "Only display the paths and values used, no action will be performed."

            Case Else
                Return DialogResult.No

        End Select

        If icon = MessageBoxIcon.Hand Or icon = MessageBoxIcon.Exclamation Then
            msg += "\n\nTHIS CAN ALTER YOUR WORKSPACE"
        End If

        ' VB string literals do not process escapes, so Regex.Unescape turns the literal \n
        ' sequences into real line breaks.
        Return MessageBox.Show(Regex.Unescape(msg), "Continue?", MessageBoxButtons.YesNo, icon)
    End Function

    Private Function AskUserExtractGameData() As DialogResult
        Dim title As String
        Dim message As String
        message = "Do you want to purge the existing data first?"
        Dim continueMessage As String = "Work Drive will update the destination with new game data. Do you want to continue?"
        title = "Extract?"
        Dim result As DialogResult = MessageBox.Show(Regex.Unescape(message), "Purge?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Clearing first stops flags piling up over repeated runs; for example, Yes to purge gives
        ' "/PurgeGameData /extractGameData" and No gives " /extractGameData".
        _argument = ""
        If result = DialogResult.Yes Then
            _argument = "/PurgeGameData"
            continueMessage = "Work Drive will purge the destination directory and then extract the game data. Do you want to continue?"
            title = "Purge and Extract?"
        End If
        _argument += " /extractGameData"

        ' The purge answer only shapes the argument; this second answer decides whether anything
        ' runs.
        Return MessageBox.Show(Regex.Unescape(continueMessage), title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
    End Function


    ''' <summary>
    ''' Pressing Escape closes the window the same way as the Close button, so FormClosing still
    ''' enables Main again.
    ''' </summary>
    Private Sub devp_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

End Class
