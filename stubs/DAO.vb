' Stand-in for the COM library DAO (Microsoft DAO object library), which is not to be had here.
' The program only declares variables of these types and creates one DBEngine; it calls no
' member of them, so the classes hold none.
Namespace DAO
    Public Class DBEngine
    End Class

    Public Class Database
    End Class

    Public Class TableDef
    End Class

    Public Class Field
    End Class

    Public Class Index
    End Class
End Namespace
