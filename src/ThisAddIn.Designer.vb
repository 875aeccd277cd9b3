<System.Diagnostics.DebuggerNonUserCode()>
<System.CodeDom.Compiler.GeneratedCode("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "17.0.0.0")>
Friend NotInheritable Class ThisRibbonCollection
    Inherits Microsoft.Office.Tools.Ribbon.RibbonCollectionBase

    <System.Diagnostics.DebuggerNonUserCode()>
    Friend ReadOnly Property Ribbon1() As Ribbon1
        Get
            Return Me.GetRibbon(Of Ribbon1)()
        End Get
    End Property

    Friend Sub New(ByVal factory As Microsoft.Office.Tools.Ribbon.RibbonFactory)
        MyBase.New(factory)
    End Sub
End Class

<System.Diagnostics.DebuggerNonUserCode()>
<System.CodeDom.Compiler.GeneratedCode("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "17.0.0.0")>
Friend NotInheritable Class Globals

    Private Shared _Sheet10 As Sheet10
    Private Shared _Sheet12 As Sheet12
    Private Shared _Sheet2 As Sheet2
    Private Shared _Sheet3 As Sheet3
    Private Shared _Sheet4 As Sheet4
    Private Shared _Sheet6 As Sheet6
    Private Shared _Sheet8 As Sheet8
    Private Shared _Sheet9 As Sheet9
    Private Shared _ThisWorkbook As ThisWorkbook
    Private Shared _factory As Microsoft.Office.Tools.Excel.Factory
    Private Shared _ThisRibbonCollection As ThisRibbonCollection

    Friend Shared Property Sheet10() As Sheet10
        Get
            Return _Sheet10
        End Get
        Set(ByVal value As Sheet10)
            If (_Sheet10 Is Nothing) Then
                _Sheet10 = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property

    Friend Shared Property Sheet12() As Sheet12
        Get
            Return _Sheet12
        End Get
        Set(ByVal value As Sheet12)
            If (_Sheet12 Is Nothing) Then
                _Sheet12 = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property

    Friend Shared Property Sheet2() As Sheet2
        Get
            Return _Sheet2
        End Get
        Set(ByVal value As Sheet2)
            If (_Sheet2 Is Nothing) Then
                _Sheet2 = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property

    Friend Shared Property Sheet3() As Sheet3
        Get
            Return _Sheet3
        End Get
        Set(ByVal value As Sheet3)
            If (_Sheet3 Is Nothing) Then
                _Sheet3 = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property

    Friend Shared Property Sheet4() As Sheet4
        Get
            Return _Sheet4
        End Get
        Set(ByVal value As Sheet4)
            If (_Sheet4 Is Nothing) Then
                _Sheet4 = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property

    Friend Shared Property Sheet6() As Sheet6
        Get
            Return _Sheet6
        End Get
        Set(ByVal value As Sheet6)
            If (_Sheet6 Is Nothing) Then
                _Sheet6 = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property

    Friend Shared Property Sheet8() As Sheet8
        Get
            Return _Sheet8
        End Get
        Set(ByVal value As Sheet8)
            If (_Sheet8 Is Nothing) Then
                _Sheet8 = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property

    Friend Shared Property Sheet9() As Sheet9
        Get
            Return _Sheet9
        End Get
        Set(ByVal value As Sheet9)
            If (_Sheet9 Is Nothing) Then
                _Sheet9 = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property

    Private Sub New()
        MyBase.New()
    End Sub

    Friend Shared Property ThisWorkbook() As ThisWorkbook
        Get
            Return _ThisWorkbook
        End Get
        Set(ByVal value As ThisWorkbook)
            If (_ThisWorkbook Is Nothing) Then
                _ThisWorkbook = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property

    Friend Shared Property Factory() As Microsoft.Office.Tools.Excel.Factory
        Get
            Return _factory
        End Get
        Set(ByVal value As Microsoft.Office.Tools.Excel.Factory)
            If (_factory Is Nothing) Then
                _factory = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property

    Friend Shared ReadOnly Property Ribbons() As ThisRibbonCollection
        Get
            If (_ThisRibbonCollection Is Nothing) Then
                _ThisRibbonCollection = New ThisRibbonCollection(_factory.GetRibbonFactory())
            End If
            Return _ThisRibbonCollection
        End Get
    End Property
End Class
