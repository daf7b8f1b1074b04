''' <summary>
''' Fills the pages' typed sets through core's adapters, whose table mappings name the tables.
''' </summary>
Public Class DATACON
    Private CR As New core

    Public Sub FDPV(ByVal PVS As PVSET)
        CR.PVADP.Fill(PVS)
    End Sub

    Public Sub FDCA(ByVal CAS As CASET)
        CR.CAADP.Fill(CAS)
    End Sub

    Public Sub FDPM(ByVal PMS As PMSET)
        CR.PMADP.Fill(PMS)
    End Sub

    Public Sub FDPLV(ByVal PLVS As PLVSET)
        CR.PLVADP.Fill(PLVS)
    End Sub
End Class
