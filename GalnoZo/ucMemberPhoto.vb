' Displays a member's photo scaled to fill a 192 by 128 area, and falls back to an empty, reset
' picture box when there is no member key or no photo. The stored key gates the click that opens
' the photo in a viewer.
Imports RiverControl.frmPhotoView

Public Class ucMemberPhoto
    ''' <summary>
    ''' Nonzero only while a member's photo is shown; zero means the box is in its reset state.
    ''' </summary>
    Dim intMemberKey As Integer = 0
    Public Sub fnSetMemberPhoto(ByVal MemberKey As Integer, ByVal bPhotoTF As Boolean, ByVal dtPhotoRegDate As Date)
        If MemberKey = 0 Then
            ';검색된 회원이 없을 경우
            Call fnInitMemberPhoto()
            Return
        End If

        Dim imgMemberPhoto As Image = fnGetMemberPhoto(MemberKey, bPhotoTF, dtPhotoRegDate)
        If imgMemberPhoto Is Nothing Then
            '등록된 사진이 없을 경우
            Call fnInitMemberPhoto()
            Return
        Else
            intMemberKey = MemberKey

            Dim width As Integer = imgMemberPhoto.Size.Width
            Dim height As Integer = imgMemberPhoto.Size.Height

            Dim maxWidth As Integer = 192
            Dim maxHeight As Integer = 128

            ' The photo is scaled to cover the whole area, not to fit inside it, so the side with
            ' the larger ratio overhangs: a 400x200 photo (ratio 2 against 1.5) becomes 256x128,
            ' and a 100x200 photo becomes 192x384.
            If maxWidth / maxHeight > width / height Then
                height = CInt(height / width * maxWidth)
                width = maxWidth
            Else
                width = CInt(width / height * maxHeight)
                height = maxHeight
            End If

            picMemberPhoto.Size = New Size(width, height)
            ' Centres the box over the area; an overhanging side gets a negative offset, e.g. a
            ' width of 256 gives x = (192 - 256) / 2 = -32.
            picMemberPhoto.Location = New Point(CInt((maxWidth - width) / 2), CInt((maxHeight - height) / 2))
        End If


        picMemberPhoto.Image = imgMemberPhoto
    End Sub

    Public Sub fnInitMemberPhoto()
        intMemberKey = 0
        picMemberPhoto.Image = Nothing
        ' Restores the full-area size and origin that the scaling branch may have changed.
        picMemberPhoto.Size = New Size(192, 128)
        picMemberPhoto.Location = New Point(0, 0)
    End Sub

    Private Sub picMemberPhoto_Click(sender As Object, e As EventArgs) Handles picMemberPhoto.Click
        ' Opens the viewer only when a member's photo is actually shown; the key is added to any
        ' error report so the failing member can be identified.
        If intMemberKey = 0 Then Return
        If picMemberPhoto.Image Is Nothing Then Return

        Try
            Dim frmView As New RiverControl.frmPhotoView(My.Resources.galnozo_icon, picMemberPhoto.Image)
            frmView.Show()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex, "MemberKey: " & intMemberKey)
        End Try
    End Sub
End Class
