' Stand-in for the MicroFour.StrataFrame framework (security part), which cannot be had here.
Namespace Security

    ''' <summary>The permission handed to a field-security check; nothing here checks one.</summary>
    Public Class PermissionInfo
    End Class

End Namespace
