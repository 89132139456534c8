' Shows one member as a clickable card with a photo, the name and optional member number, the
' program title, the attendance time and the minutes elapsed since attendance. Callers pass the
' member to fnSetMember, which starts loading the photo on a background worker, and pass the text
' to fnSetMemberInfo. fnSetMemberInfo fills the labels. fnSetSelectTF swaps between the
' highlighted and normal images. A click on any part of the card raises Selected, and a
' double-click on the image opens the loaded photo in a viewer.
Imports System.ComponentModel

Public Class ucMemberItemRunTime
    ''' <summary>
    ''' Member key used for the photo fetch and returned to callers by fnGetMemberKey.
    ''' </summary>
    Dim intMemberKey As Integer = 0
    Dim intPhotoKey As Integer = 0
    Dim intCounselKey As Integer = 0
    Dim blnPhotoTF As Boolean = False
    Public Property dtpPhotoRegDate As Date = Now()
    Dim blnSelectTF As Boolean = False

    Public Event Selected(ByVal sender As ucMemberItemRunTime)

    Private Sub ucMemberItemRunTime_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Double buffering, with all painting done in WM_PAINT, reduces flicker when the card's
        ' background images are redrawn; UpdateStyles applies the new styles.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.UpdateStyles()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread with the key, flag and date last stored by fnSetMember; if no
    ''' photo comes back, the panel keeps the image it already had.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Dim imgDP As Image = fnGetMemberPhoto(intMemberKey, blnPhotoTF, dtpPhotoRegDate)
            If Not imgDP Is Nothing Then
                pnlAttachImage.BackgroundImage = imgDP
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Public Function fnGetMemberKey() As Integer
        Return intMemberKey
    End Function

    Public Sub fnSetMember(ByVal MemberKey As Integer, ByVal PhotoTF As Boolean, ByVal PhotoRegDate As Date)
        Try
            intMemberKey = MemberKey
            blnPhotoTF = PhotoTF
            dtpPhotoRegDate = PhotoRegDate
            ' RunWorkerAsync throws if an earlier load is still running; the Catch reports this,
            ' but the new key, flag and date are already stored by then.
            Me.BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Public Sub fnSetSelectTF(ByVal SelTF As Boolean)
        blnSelectTF = SelTF
        ' Each state swaps both the top button image and the bottom panel background, so the two
        ' halves of the card always match.
        If blnSelectTF Then
            Me.btnImage.Image = My.Resources.counsel_gallery_top_over
            Me.pnlMemberInfo.BackgroundImage = My.Resources.counsel_gallery_bottom_over
        Else
            Me.btnImage.Image = My.Resources.counsel_gallery_top
            Me.pnlMemberInfo.BackgroundImage = My.Resources.counsel_gallery_bottom
        End If
    End Sub

    Public Sub fnSetMemberInfo(ByVal MemberNo As String, ByVal MemberName As String, ByVal ProgramTitle As String, ByVal AttendDateTime As Date)
        Try
            ' An empty member number shows the name alone; otherwise the number is added in
            ' parentheses, e.g. "A" and "1024" give "A(1024)". A Nothing number throws, and the
            ' Catch reports it.
            If Not MemberNo.Length > 0 Then
                Me.txtMemberName.Text = MemberName
            Else
                Me.txtMemberName.Text = MemberName & "(" & MemberNo & ")"
            End If

            Me.txtProgramTitle.Text = ProgramTitle
            Me.txtAttendTime.Text = AttendDateTime.ToString("HH:mm")
            ' Minutes from attendance to the moment of this call, computed once per call:
            ' attending at 09:15 and calling at 10:05 shows 50 with the minute suffix.
            Me.txtRunTime.Text = DateDiff(DateInterval.Minute, AttendDateTime, Now()) & "분"

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The button, the panel and all four labels share this handler, so a click anywhere on the
    ''' card raises Selected with this card; the handler itself does not change the highlight.
    ''' </summary>
    Private Sub btnImage_Click(sender As Object, e As EventArgs) Handles btnImage.Click, pnlMemberInfo.Click, txtMemberName.Click, txtProgramTitle.Click, txtAttendTime.Click, txtRunTime.Click
        RaiseEvent Selected(Me)
    End Sub

    Private Sub btnImage_DoubleClick(sender As Object, e As EventArgs) Handles btnImage.DoubleClick
        ' BackgroundImage stays Nothing until the worker has set a photo, so a double-click before
        ' then only shows the no-photo message.
        If Me.pnlAttachImage.BackgroundImage Is Nothing Then
            ShowMsg("등록된 사진이 없습니다.", vbExclamation)
            Return
        End If

        Try
            Dim frmView As New RiverControl.frmPhotoView(My.Resources.galnozo_icon_16, Me.pnlAttachImage.BackgroundImage)
            frmView.Show()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub
End Class
