' Stand-in for the maker's licenseMgr library: isSigned reads the consent that
' arma3tools_common.license stores.
Namespace licenseMgr

    Public NotInheritable Class main
        Public Shared Function isSigned(ByVal silent As Boolean, ByVal licenseName As String) As Boolean
            Return arma3tools_common.license.isSigned()
        End Function
    End Class

End Namespace
