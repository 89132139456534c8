' Stands in for the TabOrder library (SMcMaster.TabOrderManager), outside code that no package serves.
' Sets the TabIndex of every control in a container, row by row (AcrossFirst) or column by column (DownFirst).
Public Class TabOrderManager

    Public Enum TabScheme
        None
        AcrossFirst
        DownFirst
    End Enum

    Private ReadOnly ctlContainer As Control

    Public Sub New(container As Control)
        ctlContainer = container
    End Sub

    Public Sub SetTabOrder(scheme As TabScheme)
        If scheme = TabScheme.None Then Return
        sbSetTabOrder(ctlContainer, scheme)
    End Sub

    Private Shared Sub sbSetTabOrder(ctl As Control, scheme As TabScheme)
        Dim lst As List(Of Control) = ctl.Controls.Cast(Of Control)().ToList()
        If scheme = TabScheme.AcrossFirst Then
            lst = lst.OrderBy(Function(c) c.Top).ThenBy(Function(c) c.Left).ToList()
        Else
            lst = lst.OrderBy(Function(c) c.Left).ThenBy(Function(c) c.Top).ToList()
        End If
        For i As Integer = 0 To lst.Count - 1
            lst(i).TabIndex = i
            If lst(i).Controls.Count > 0 Then sbSetTabOrder(lst(i), scheme)
        Next
    End Sub

End Class
