' Logging and console helpers: Print and diagLog write to one shared log4net logger, logOperation
' writes to a separate "Operations" logger, and displayStdOut and unload allocate and free a
' native console.
Imports LibCommon
Imports log4net
Imports Microsoft.OneCode.Utilities.NativeMethods
Public Class debugApp

    '
    '   Debugger
    '
    Public Shared ILogger As ILog = Logger.Log


    Shared Sub Print(ByVal message As String, Optional ByVal lineType As String = "INFO")
        ILogger.Info(message)
    End Sub

    Shared Sub diagLog(ByVal message As String)
        ILogger.Info(message)
    End Sub

    Shared Sub unload()
        FreeConsole()
    End Sub

    Shared Sub displayStdOut()
        ' Prompts only when debugVar is on, debugVarAtStartup is off and startDebug is off; Cancel
        ' returns with no console allocated.
        If debugVar = True And debugVarAtStartup = False Then
            If My.Settings.startDebug = False Then
                Result = MsgBox("Start debug?", MsgBoxStyle.OkCancel, Title:="DEBUG MODE")
                If Result <> MsgBoxResult.Ok Then Return
            End If
        End If

        AllocConsole()


        Console.Title = "stdout Arma3Tools.exe"
        Console.TreatControlCAsInput = False
        Console.ResetColor()
    End Sub

    Shared Sub logOperation(ByVal line As String)

        Dim logger As ILog = LogManager.GetLogger("Operations")
        logger.Info(line)
    End Sub

End Class
