' Stands in for the ADODB COM library (ADO Fields) that CDO's configuration hands out.
' Only Fields.Item(name).Value and Fields.Update, which RcEmail calls.
Namespace Global.ADODB

    Public Class Field
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class Fields
        Private ReadOnly dicFields As New Dictionary(Of String, Field)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly dicUpdated As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(strName As String) As Field
            Get
                If Not dicFields.ContainsKey(strName) Then dicFields(strName) = New Field With {.Name = strName}
                Return dicFields(strName)
            End Get
        End Property

        ' Like CDO, the configuration takes effect only after Update.
        Public Sub Update()
            For Each f In dicFields.Values
                dicUpdated(f.Name) = f.Value
            Next
        End Sub

        Friend Function fnGetValue(strName As String) As Object
            Dim obj As Object = Nothing
            dicUpdated.TryGetValue(strName, obj)
            Return obj
        End Function
    End Class

End Namespace
