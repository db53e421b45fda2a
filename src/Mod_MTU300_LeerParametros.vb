Module Mod_MTU300_LeerParametros

    Public Sub MTU300_LeerMemoria()
    End Sub

    Public Sub MTU300_ProcesarConfirmacionLectura(ByVal trama As String)
    End Sub

    Public Sub RellenarGrid_EstadoBaliza(ByVal trama As String)
    End Sub

    Public Sub ProcesarTramaParametrosVisibles_MTU300(ByVal trama As String)
    End Sub

    Public Sub HacerVisiblesParametros_MTU300(ByVal visible As Boolean)
    End Sub

End Module
