Module EdaModule6
    Public EdamotNo As Integer
    Public trueEdaigaikuriku As Boolean
    Public truefm35 As Boolean
    Public Sub EdaKandakaRL()
    End Sub
    Public Sub EdaDgvStatData()
    End Sub
    Public Sub EdaRink()
    End Sub
    Public Sub Edaform()
    End Sub
    Public Sub Tabidou()
    End Sub
    Public Sub KoushinTab()
    End Sub
    Public Sub Dgv9Eda6LtoR()
    End Sub
End Module
