''' <summary>
''' Opens the gift-shop dialog either for one member or for the members listed in a ListView, after
''' filling in the logged-in user's key, company title and phone. Once the modal dialog closes, a
''' send result of exactly "OK" adds a work-log entry naming the goods, plus the count for the list
''' variant. The single-member version returns an RcCode built from the dialog's result, goods name
''' and price, or the empty RcCode created at the start if an exception occurs. Errors are reported,
''' not thrown.
''' </summary>
Module FUNC_GIFT
    Public Function sbSendGift(intMemberKey As Integer, strMemberName As String, strMemberMobile As String, Optional intMemberPoint As Integer = -1) As RiverControl.RcCode
        Dim result As New RiverControl.RcCode("", "", 0)
        Try
            Dim frmQuickSend As New RiverControl.frmGiftShop
            frmQuickSend.intProjectKey = 31
            frmQuickSend.intUserKey = VARS.VARS_LOGIN_USER_KEY
            frmQuickSend.strUserName = VARS.VARS_LOGIN_COMPANY_TITLE
            frmQuickSend.strUserMobile = VARS.VARS_LOGIN_USER_TEL

            frmQuickSend.intMemberKey = intMemberKey
            frmQuickSend.strMemberName = strMemberName
            frmQuickSend.strMemberMobile = strMemberMobile
            ' The default of -1 is passed on unchanged to the dialog.
            frmQuickSend.intMemberPoint = intMemberPoint

            frmQuickSend.ShowDialog()
            result = New RiverControl.RcCode(frmQuickSend.strSendResult, frmQuickSend.strSendGoodsName, frmQuickSend.intSendGoodsPrice)
            ' The result is checked after RcCode is built, so the caller receives the dialog's
            ' outcome even when it is not "OK".
            If frmQuickSend.strSendResult.Equals("OK") Then
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, String.Format("선물발송({0})", frmQuickSend.strSendGoodsName), intMemberKey)
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport("FUNC_GIFT:sbSendGift", ex)
        End Try

        Return result
    End Function

    Public Sub sbSendGift(lvMemberList As System.Windows.Forms.ListView)
        Try
            Dim frmQuickSend As New RiverControl.frmGiftShop
            frmQuickSend.intProjectKey = 31
            frmQuickSend.intUserKey = VARS.VARS_LOGIN_USER_KEY
            frmQuickSend.strUserName = VARS.VARS_LOGIN_COMPANY_TITLE
            frmQuickSend.strUserMobile = VARS.VARS_LOGIN_USER_TEL

            frmQuickSend.lvSourceList = lvMemberList

            frmQuickSend.ShowDialog()
            If frmQuickSend.strSendResult.Equals("OK") Then
                ' Batch sends log against member key 0 because no single member applies.
                FUNC_WORKLOG.fnAddWorking(FUNC_WORKLOG.WORK_RUN, String.Format("선물발송({0} {1}건)", frmQuickSend.strSendGoodsName, frmQuickSend.intSendCount), 0)
            End If
        Catch ex As Exception
            FUNC_COMMON.fnErrorReport("FUNC_GIFT:sbSendGift", ex)
        End Try
    End Sub

End Module
