' Partial Windows Forms class for the Main form, holding its menu items, buttons and separator as
' event-bound fields, plus the constructor and the Dispose override that releases the form's
' component container. The constructor runs InitializeComponent, and Dispose later tears down what
' the container holds.
Imports System.Windows.Forms
Imports System.Diagnostics
Imports LibCommon
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any handler tied to one of them with a Handles
    ''' clause is detached from the old object and attached to the new one each time the field is
    ''' assigned.
    ''' </summary>
    Friend WithEvents OpenLogsFolderToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents OpenPDriveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MountPDriveOnStartupToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents MountPDriveOnStartupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btn_bankRevDir As System.Windows.Forms.Button
    Friend WithEvents btn_FileBankDir As System.Windows.Forms.Button
    Friend WithEvents btn_cfgConvertDir As System.Windows.Forms.Button
    Friend WithEvents btn_FontToTgaDir As System.Windows.Forms.Button
    Friend WithEvents btn_FBXToRTMDir As System.Windows.Forms.Button
    Friend WithEvents btn_imageToPaaDir As System.Windows.Forms.Button
    Friend WithEvents btn_cfgConvertFilecng As System.Windows.Forms.Button
    Friend WithEvents btn_binMake As System.Windows.Forms.Button
    Friend WithEvents btn_diag As System.Windows.Forms.Button
    Friend WithEvents btn_licence As System.Windows.Forms.Button
    Friend WithEvents btn_devPMapDisk As System.Windows.Forms.Button
    Friend WithEvents btn_DevP As System.Windows.Forms.Button
    Friend WithEvents btn_audioDir As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LatestNewsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TexView2ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FSMEditorToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DSUtilsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TerrainProcessorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModHashCalculatorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ModHashCalculatorToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents Arma3ToolsToolStripMenuItem As ToolStripMenuItem

    Const SW_SHOWNORMAL As Integer = 1
    Const ERROR_BAD_FORMAT As Long = 11
    Private normalWidth As Integer = 442

    ''' <summary>
    ''' The constructor body only calls InitializeComponent, so the fields above start as Nothing
    ''' and their event handlers stay unattached until that call assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form cleanup still runs even if disposing the
        ' component container throws.
        Try
            ' When disposing is False, Dispose was reached through finalization, where other
            ' managed objects may already be finalized, so the container is left alone. Nothing is
            ' also skipped, since no components may have been created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
