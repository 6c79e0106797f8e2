' Main form of the launcher: declares the tool buttons, forwards log lines to debugApp.Print, and
' closes the application on load when the configuration says not to run or names a mode.
Imports System.Drawing
Imports System.Windows.Forms
Imports Launcher.debugApp
Imports Microsoft.Win32
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Security.Cryptography


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each button is declared WithEvents, so methods of this partial class can bind to its events
    ''' through Handles clauses.
    ''' </summary>
    Private WithEvents btn_DSUtils As System.Windows.Forms.Button
    Private WithEvents btn_audio As System.Windows.Forms.Button
    Private WithEvents btn_bankRev As System.Windows.Forms.Button
    Private WithEvents btn_FileBank As System.Windows.Forms.Button
    Private WithEvents btn_AddonBuilder As System.Windows.Forms.Button
    Private WithEvents btn_ImageToPaa As System.Windows.Forms.Button
    Private WithEvents btn_FontToTga As System.Windows.Forms.Button
    Private WithEvents btn_FBXToRTM As System.Windows.Forms.Button
    Private WithEvents btn_DSSignFileDir As System.Windows.Forms.Button
    Private WithEvents btn_cfgConvert As System.Windows.Forms.Button
    Private WithEvents btn_binarize As System.Windows.Forms.Button
    Private WithEvents btn_gu As System.Windows.Forms.Button
    Private WithEvents btn_pub As System.Windows.Forms.Button
    Private WithEvents btn_tb As System.Windows.Forms.Button
    Private WithEvents btn_ob As System.Windows.Forms.Button
    Private WithEvents btn_tv2 As System.Windows.Forms.Button
    Private WithEvents btn_fsm As System.Windows.Forms.Button
    Private WithEvents btn_tp As System.Windows.Forms.Button


#Region "Form Properties"

    ''' <summary>
    ''' Shared, so callers need no Main instance; Print("x") logs as Print("x", "INFO").
    ''' </summary>
    Public Shared Sub Print(ByVal message As String, Optional ByVal lineType As String = "INFO")
        debugApp.Print(message, lineType)
    End Sub


#End Region

#Region "Load"

    Public Shared initialization As Boolean = False

    ''' <summary>
    ''' Runs on the form's Load event, before the form is first shown.
    ''' </summary>
    Private Sub startApplication(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Any non-empty mode stops the form; VB's Or evaluates both sides, so mode is read even
        ' when doNotRun is True.
        If configuration.doNotRun = True Or (configuration.mode <> "") Then
            Application.Exit()
            Close()
        End If
    End Sub

#End Region

End Class
