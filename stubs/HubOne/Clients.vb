' Stand-in for the HubOne library: part 001's rules editor names HubOne.HubOne.Clients only to register
' its assembly with the code-completion parser. Nothing else of the library is used.

Namespace HubOne

    ''' <summary>The HubOne clients type whose assembly the rules editor offers for completion.</summary>
    Public Class Clients
    End Class

End Namespace
