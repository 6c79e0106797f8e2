' Settings form that loads the Arma 3 path, project drive path, diagnostic-exe flag and Poseidon
' path from INI keys into its controls, and lets the user browse for new folders. Each path text
' box turns red while its text is not an existing directory. Register writes the values back and
' closes the form. The default-path checkboxes are stored inverted: checked is saved as "0", and
' only a stored "1" loads as unchecked.
Imports System.Windows.Forms.UserControl
Imports arma3tools_common
Imports LibCommon.Extension_methods

Public Class Options

    Private Sub editSettingsIni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Print("Sub editSettingsIni_Load(sender As Object, e As EventArgs) Handles MyBase.Load", "INFO")

        ' Any value other than "1" leaves the checkbox ticked, so the default Arma 3 path is
        ' assumed.
        Default_PathToA3.Checked = fnc.readIniKey("Arma3", "A3_User", "string") <> "1"

        Default_PathToPDrive.Checked = fnc.readIniKey("P_Drive", "P_DriveUser", "string") <> "1"

        ' Assigning Text here raises Option_TextChanged, so the box is coloured against the loaded
        ' path straight away.
        PathToPDrive.Text = fnc.readIniKey("P_Drive", "P_DrivePath", "string")

        UseDiagExe.Checked = fnc.readIniKey("P_Drive", "P_DriveDiagExe", "string") = "1"

        PathToPoseidon.Text = fnc.readIniKey("thirdparty", "poseidonPath", "string")

        PathToA3.Text = fnc.readIniKey("Arma3", "A3_Path", "string")

        ' This is only a starting folder. The browse handlers replace it when their text box
        ' already holds an existing directory.
        GetFilePath.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles

    End Sub

    Private Sub editSettingsIni_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Escape falls into an empty case and does nothing. Only Keys.Cancel closes the form.
        Select Case e.KeyCode

            Case Keys.Escape

            Case Keys.Cancel
                Me.Close()

        End Select

    End Sub

    Private Sub BTN_Cancel_Click(sender As Object, e As EventArgs) Handles BTN_Cancel.Click
        Print("Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click", "INFO")
        Close()
    End Sub

    Private Sub Browse_PathToA3_Click(sender As Object, e As EventArgs) Handles Browse_PathToA3.Click
        GetFilePath.FileName = "arma3.exe"
        GetFilePath.Filter = "Valide Exe file (arma3.exe)|arma3.exe;|All files (*.*)|*.*"

        If My.Computer.FileSystem.DirectoryExists(PathToA3.Text) Then
            GetFilePath.InitialDirectory = PathToA3.Text
        End If

        ' Only the folder of the chosen exe is kept. For example, picking C:\Games\Arma
        ' 3\arma3.exe stores C:\Games\Arma 3.
        If GetFilePath.ShowDialog = DialogResult.OK Then
            Dim fi As New IO.FileInfo(GetFilePath.FileName)
            PathToA3.Text = fi.DirectoryName()
        End If
    End Sub

    Private Sub Browse_PathToPoseidon_Click(sender As Object, e As EventArgs) Handles Browse_PathToPoseidon.Click
        GetFilePath.FileName = "poseidon.exe"
        GetFilePath.Filter = "Valide Exe file (poseidon.exe)|poseidon.exe;|All files (*.*)|*.*"

        If My.Computer.FileSystem.DirectoryExists(PathToPoseidon.Text) Then
            GetFilePath.InitialDirectory = PathToPoseidon.Text
        End If

        If GetFilePath.ShowDialog = DialogResult.OK Then
            Dim fi As New IO.FileInfo(GetFilePath.FileName)
            PathToPoseidon.Text = fi.DirectoryName()
        End If
    End Sub

    Private Sub Browse_PathToPDrive_Click(sender As Object, e As EventArgs) Handles Browse_PathToPDrive.Click

        If My.Computer.FileSystem.DirectoryExists(PathToPDrive.Text) Then
            GetFolderPath.SelectedPath = PathToPDrive.Text
        End If

        If GetFolderPath.ShowDialog = DialogResult.OK Then
            Dim folder = GetFolderPath.SelectedPath
            ' Both paths are expanded to full form first, so a relative spelling of the tools
            ' folder is still rejected and the text box keeps its old value.
            If IO.Path.GetFullPath(folder) = IO.Path.GetFullPath(Application.StartupPath) Then
                MessageBox.Show("The path to the Project Drive source cannot be the same as the Tools directory.")
            Else
                PathToPDrive.Text = folder
            End If

        End If


    End Sub

    Private Sub BTN_Register_Click(sender As Object, e As EventArgs) Handles BTN_Register.Click
        Print("Sub Register_Click(sender As Object, e As EventArgs) Handles Register.Click", "INFO")

        ' Checked is written as "0", matching the load test that treats anything but "1" as
        ' checked.
        fnc.writeInikey("Arma3", "A3_User", IIf(Default_PathToA3.Checked, "0", "1"), True)
        ' The path is wrapped in double quotes and is written even when the default checkbox is
        ' ticked.
        fnc.writeInikey("Arma3", "A3_Path", Chr(34) & PathToA3.Text & Chr(34), False)

        fnc.writeInikey("P_Drive", "P_DriveUser", IIf(Default_PathToPDrive.Checked, "0", "1"), True)
        fnc.writeInikey("P_Drive", "P_DrivePath", Chr(34) & PathToPDrive.Text & Chr(34), False)

        ' The Poseidon key is written only when the IsDirectory extension accepts the text.
        ' Otherwise the stored value is not touched.
        If PathToPoseidon.Text.IsDirectory Then
            fnc.writeInikey("thirdparty", "poseidonPath", Chr(34) & PathToPoseidon.Text & Chr(34), False)
        End If

        Close()
    End Sub

    Private Sub Default_PathToPDrive_CheckedChanged(sender As Object, e As EventArgs) Handles Default_PathToPDrive.CheckedChanged

        ' Late-bound access to Checked on an Object relies on Option Strict being off. The path
        ' box stays disabled while the default is in use.
        If sender.checked Then
            PathToPDrive.Enabled = False
        Else
            PathToPDrive.Enabled = True
        End If
    End Sub

    Private Sub Default_PathToA3_CheckedChanged(sender As Object, e As EventArgs) Handles Default_PathToA3.CheckedChanged

        If sender.checked Then
            ' Setting Checked to the value it already has does not raise CheckedChanged again, so
            ' this does not recurse.
            Default_PathToA3.Checked = True
            PathToA3.Enabled = False
        Else
            Default_PathToA3.Checked = False
            PathToA3.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' One handler serves all three path boxes, which is why sender is typed as TextBox and
    ''' coloured directly.
    ''' </summary>
    Public Sub Option_TextChanged(sender As TextBox, ByVal e As EventArgs) _
             Handles PathToA3.TextChanged, PathToPDrive.TextChanged, PathToPoseidon.TextChanged
        If IO.Directory.Exists(sender.Text) Then
            sender.ForeColor = Color.Black
        Else
            sender.ForeColor = Color.Red
        End If
    End Sub

End Class
