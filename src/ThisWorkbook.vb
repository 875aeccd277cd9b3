' The workbook that Excel opens: it hands on the host's Factory and makes each of its sheets.
Public Class ThisWorkbook

    Public Sub New(ByVal factory As Microsoft.Office.Tools.Excel.Factory)
        Globals.Factory = factory
        Globals.ThisWorkbook = Me
        Globals.Sheet2 = New Sheet2()
        Globals.Sheet3 = New Sheet3()
        Globals.Sheet4 = New Sheet4()
        Globals.Sheet6 = New Sheet6()
        Globals.Sheet8 = New Sheet8()
        Globals.Sheet9 = New Sheet9()
        Globals.Sheet10 = New Sheet10()
        Globals.Sheet12 = New Sheet12()
    End Sub

End Class

Public Class Sheet2
End Class

Public Class Sheet3
End Class

Public Class Sheet4
End Class

Public Class Sheet6
End Class

Public Class Sheet8
End Class

Public Class Sheet9
End Class

Public Class Sheet10
End Class

Public Class Sheet12
End Class
