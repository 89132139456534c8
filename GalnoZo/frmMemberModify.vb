''' <summary>
''' 회원 정보 수정: frmMemberAddFit in edit mode. OK saves through CS_MEMBER_UPDATE and the caller
''' reloads; 창 고정 returns No and FUNC_MEMBER.fnMemberModify shows the form again modeless.
''' </summary>
Public Class frmMemberModify
    Inherits frmMemberAddFit

    Public Sub New(intMemberKey As Integer)
        MyBase.New(intMemberKey, True)
        Me.Name = "frmMemberModify"
        Me.Text = "회원 정보 수정"
        Me.btnKeepOpen.Visible = True
        Me.btnProgramSelect.Enabled = False
    End Sub
End Class
