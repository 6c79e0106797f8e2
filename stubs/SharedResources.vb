' Stand-in for the maker's SharedResources library: only the members that the launcher calls,
' written from its calls. The Visual C++ runtimes are looked up where their installers register them.
Imports Microsoft.Win32

Namespace SharedResources

    Public NotInheritable Class MessageBox
        Public Shared Function Show(ByVal text As String, ByVal caption As String) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption)
        End Function
    End Class

    Public Class PrerequirementsStatus
        Public Sub New(ByVal visualCRuntime2010_X86 As Boolean, ByVal visualCRuntime2012_X86 As Boolean,
                       ByVal visualCRuntime2010_X64 As Boolean, ByVal visualCRuntime2012_X64 As Boolean, ByVal directX As Boolean)
            Me.VisualCRuntime2010_X86 = visualCRuntime2010_X86
            Me.VisualCRuntime2012_X86 = visualCRuntime2012_X86
        End Sub

        Public Property VisualCRuntime2010_X86 As Boolean
        Public Property VisualCRuntime2012_X86 As Boolean
        Public Property VisualCRuntime2010_X86_Version As String = ""
        Public Property VisualCRuntime2012_X86_Version As String = ""

        Public ReadOnly Property IsVisualCRuntimeOk As Boolean
            Get
                Return VisualCRuntime2010_X86 OrElse VisualCRuntime2012_X86
            End Get
        End Property
    End Class

    Public NotInheritable Class PrerequirementsVerifier
        Public Shared Function DetectPrerequirements() As PrerequirementsStatus
            Dim v2010 = CStr(Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\VisualStudio\10.0\VC\VCRedist\x86", "Version", ""))
            Dim v2012 = CStr(Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\VisualStudio\11.0\VC\Runtimes\x86", "Version", ""))
            Return New PrerequirementsStatus(v2010 <> "", v2012 <> "", False, False, False) With {
                .VisualCRuntime2010_X86_Version = v2010, .VisualCRuntime2012_X86_Version = v2012}
        End Function
    End Class

End Namespace
