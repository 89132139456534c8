''' <summary>
''' A dialog that records a new body-composition measurement for one member, or edits an existing
''' one. On load it pre-fills age, height and weight from the member's most recent record and keeps
''' the gender flag. When a measurement key was passed, it then overwrites every field with that
''' stored record. Only after both loads does it let edits to height, weight or age recompute BMI
''' and basal metabolic rate. Saving sends every field to one procedure together with the
''' measurement key, which is zero for a new entry, logs an insert or an update, and sets
''' DialogResult to OK.
''' </summary>
Public Class frmMemberBodyAdd
    ''' <summary>
    ''' Member whose records are read and saved; it is set only by the constructors.
    ''' </summary>
    Private intMemberKey As Integer = 0
    ''' <summary>
    ''' Zero means a new entry. A positive value makes Load fill the form from that record, and
    ''' makes btnOk_Click log an update instead of an insert.
    ''' </summary>
    Private intMemberBodyKey As Integer = 0
    ''' <summary>
    ''' Chooses the metabolic-rate formula: 1 uses the first set of constants and any other value
    ''' uses the second. It stays 1 until update_recent reads Gender.
    ''' </summary>
    Private intMemberGenderTF As Integer = 1

    ''' <summary>
    ''' Stays False while Load fills the text boxes, so their TextChanged handlers do not
    ''' recalculate BMI or metabolic rate from half-loaded values.
    ''' </summary>
    Private FORM_LOAD_COMPLETE_TF As Boolean = False
    Public Sub New(InMemberKey As Integer)
        InitializeComponent()
        ' 해당 코드 뒤에 InitializeComponent() 호출과 함께 추가적으로 작성
        intMemberKey = InMemberKey
    End Sub
    ''' <summary>
    ''' Edit mode: the second key selects the stored measurement that Load will display.
    ''' </summary>
    Public Sub New(InMemberKey As Integer, InMemberBodyKey As Integer)
        InitializeComponent()
        ' 해당 코드 뒤에 InitializeComponent() 호출과 함께 추가적으로 작성
        intMemberKey = InMemberKey
        intMemberBodyKey = InMemberBodyKey
    End Sub

    Private Sub frmMemberBodyAdd_Load(sender As Object, e As EventArgs) Handles Me.Load
        fnSetAutoComboLoginUserName(cboCoachUserName, "미지정")  ' 콤보박스에 로그인 사용자의 전체 사용자의 값을 자동으로 설정해 주는 루틴 콤보박스명, 기본 텍스트("전체" 문자열)
        cboCoachUserName.Text = VARS_LOGIN_USER_NAME            ' 콤보박스에 기본 값을 설정해줍니다. 알아서 검색해서 설정합니다.

        '다음 측정일을 등록할 것인가?  ( 기본은 1달 )
        dtpNextCheckDate.Value = Now.AddMonths(1)

        '최신의 회원 측정 데이터가져오기
        update_recent()

        '만약에 회원 신체 측정 고유키가 전달되면 해당 내용을 변경해준다.
        If intMemberBodyKey > 0 Then
            ' This runs after update_recent, so the stored record's age, height and weight replace
            ' the pre-filled ones.
            update_body()
        End If

        ' Because the flag is set last, the BMI and metabolic rate read from the database are kept
        ' until the user edits height, weight or age.
        FORM_LOAD_COMPLETE_TF = True


    End Sub



    '신규 입력
    '회원사항을 가져온다.
    Private Sub update_recent()
        ' Each returned row overwrites the fields, so the last row wins; if there are no rows the
        ' form keeps its blank values.
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_BODY_SELECT_RECENT" _
                                            , New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY) _
                                            , New SqlClient.SqlParameter("@MemberKey", intMemberKey))
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    Dim intMemberBirthYear As Integer = CInt(dr("BirthYear"))
                    ' The birth year counts as age 1, so a birth year 30 years before the current
                    ' year gives 31. A BirthYear of zero or less leaves the age box untouched.
                    If intMemberBirthYear > 0 Then txtAge.Text = Now.Year - intMemberBirthYear + 1

                    ' The gender value is kept only for sbCalcBasalMetabolicRatio and is not shown
                    ' on the form.
                    intMemberGenderTF = dr("Gender")    ' 회원 성별

                    txtWidth.Text = dr("Width")     '키
                    txtWeight.Text = dr("Weight")   '체중

                Next
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Sub
    Private Sub update_body()
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect(0, "CS_MEMBER_BODY_SELECT" _
                                            , New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY) _
                                            , New SqlClient.SqlParameter("@BodyKey", intMemberBodyKey))
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' Every measured value is copied from the record, including the computed BMI
                    ' and metabolic rate, which are not recalculated here.
                    dtpRegDate.Value = dr("RegDate")
                    cboCoachUserName.Text = dr("CoachUserName")
                    txtBodyCoaching.Text = dr("BodyCoaching")
                    txtBodyMemo.Text = dr("BodyMemo")

                    txtWidth.Text = dr("Width")                 '키
                    txtAge.Text = dr("Age")                     '나이
                    txtWeight.Text = dr("Weight")               '체중
                    txtSkeletalMuscleMass.Text = dr("SkeletalMuscleMass") '골격근량
                    txtBodyFatMass.Text = dr("BodyFatMass")     '체지방량
                    txtTotalBodyWater.Text = dr("TotalBodyWater") '체수분

                    txtFatFreeMass.Text = dr("FatFreeMass")     '제지방량
                    txtProtein.Text = dr("Protein")             '단백질
                    txtMineral.Text = dr("Mineral")             '무기질
                    txtBMI.Text = dr("BMI")                     'BMI
                    txtPercentBodyFat.Text = dr("PercentBodyFat") '체지방률
                    txtWaistHipRatio.Text = dr("WaistHipRatio")     '복부지방률
                    txtBasalMetabolicRatio.Text = dr("BasalMetabolicRatio")  '기초대사량
                    txtViscaeralFat.Text = dr("ViscaeralFat")   '내장지방
                    txtFitnessScore.Text = dr("FitnessScore")   '신체발달점수

                    ' The next-check picker is hidden when editing, but btnOk_Click still sends
                    ' its value, which is the one-month default set in Load.
                    lblNextCheckDate.Visible = False
                    dtpNextCheckDate.Visible = False


                Next dr
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Sub


    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Coaching text is the only field checked before the confirmation prompt. Numeric boxes
        ' are sent through GetMoneyValue without validation.
        If txtBodyCoaching.Text.Length = 0 Then
            ShowMsg("트레이닝 내용을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtBodyCoaching.Focus()
            Exit Sub
        End If
        If ShowMsg("체략 측정 정보를 등록하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = System.Windows.Forms.DialogResult.No Then Exit Sub
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The same procedure serves new and edited entries; the body key passed here tells
            ' them apart. Its returned scalar is not used.
            DBCONN.fnGetExecProcScalar(0, "CS_MEMBER_BODY_INSERT" _
                                       , New SqlClient.SqlParameter("@UserKey", VARS_LOGIN_USER_KEY) _
                                       , New SqlClient.SqlParameter("@BodyKey", intMemberBodyKey) _
                                       , New SqlClient.SqlParameter("@MemberKey", intMemberKey) _
                                       , New SqlClient.SqlParameter("@CoachUserName", RiverControl.RcCode.fnGetComboTextValue(cboCoachUserName)) _
                                       , New SqlClient.SqlParameter("@NextCheckDate", dtpNextCheckDate.Value) _
                                       , New SqlClient.SqlParameter("@BodyCoaching", txtBodyCoaching.Text) _
                                       , New SqlClient.SqlParameter("@RegDate", dtpRegDate.Value) _
                                       , New SqlClient.SqlParameter("@Width", txtWidth.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@Weight", txtWeight.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@Age", txtAge.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@SkeletalMuscleMass", txtSkeletalMuscleMass.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@BodyFatMass", txtBodyFatMass.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@TotalBodyWater", txtTotalBodyWater.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@FatFreeMass", txtFatFreeMass.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@Protein", txtProtein.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@Mineral", txtMineral.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@BMI", txtBMI.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@PercentBodyFat", txtPercentBodyFat.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@WaistHipRatio", txtWaistHipRatio.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@BasalMetabolicRatio", txtBasalMetabolicRatio.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@ViscaeralFat", txtViscaeralFat.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@FitnessScore", txtFitnessScore.GetMoneyValue) _
                                       , New SqlClient.SqlParameter("@BodyMemo", txtBodyMemo.Text))
            If intMemberBodyKey = 0 Then
                fnAddWorking(WORK_INSERT, "체력 측정 등록", intMemberKey)
                ShowMsg("체력 측정 정보 등록이 완료되었습니다.", MsgBoxStyle.Information)
                ' The OK result is set only after the save succeeds. If any step throws, the error
                ' goes to fnErrorReport and DialogResult is left unchanged.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                fnAddWorking(WORK_UPDATE, "체력 측정 수정", intMemberKey)
                ShowMsg("체력 측정 정보 수정 완료되었습니다.", MsgBoxStyle.Information)
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Height feeds both derived values, so both are recomputed.
    ''' </summary>
    Private Sub txtWidth_TextChanged(sender As Object, e As EventArgs) Handles txtWidth.TextChanged
        sbCalcBMI()
        sbCalcBasalMetabolicRatio()
    End Sub

    Private Sub txtWeight_TextChanged(sender As Object, e As EventArgs) Handles txtWeight.TextChanged
        sbCalcBMI()
        sbCalcBasalMetabolicRatio()
    End Sub
    ''' <summary>
    ''' Writes nothing when either input is empty or not above zero. With height 170 and weight 65:
    ''' 1.7 squared is 2.89, and 65/2.89 is 22.49. Multiplying by 10 gives 224.9, which CInt rounds
    ''' to 225, and 225/10 gives 22.5.
    ''' </summary>
    Private Sub sbCalcBMI()
        If FORM_LOAD_COMPLETE_TF = True Then
            Try
                Dim dblHeight As Single
                If txtWidth.Text.Length > 0 And txtWeight.Text.Length > 0 Then
                    If CDbl(txtWidth.GetMoneyValue) > 0 And CDbl(txtWeight.GetMoneyValue) > 0 Then
                        dblHeight = CDbl(txtWidth.GetMoneyValue) / 100
                        txtBMI.Text = CInt(CDbl(txtWeight.GetMoneyValue) / (dblHeight * dblHeight) * 10) / 10
                    End If
                End If
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Age affects only the metabolic rate, not BMI.
    ''' </summary>
    Private Sub txtAge_TextChanged(sender As Object, e As EventArgs) Handles txtAge.TextChanged
        sbCalcBasalMetabolicRatio()
    End Sub
    ''' <summary>
    ''' Needs height, weight and age all above zero; otherwise the previous value stays. Results are
    ''' rounded to one decimal place in the same way as BMI.
    ''' </summary>
    Private Sub sbCalcBasalMetabolicRatio()
        If FORM_LOAD_COMPLETE_TF = True Then

            Try
                Dim dblBasalMetabolicRatio As Single = 0
                If txtWidth.Text.Length > 0 And txtWeight.Text.Length > 0 And txtAge.Text.Length > 0 Then
                    If CDbl(txtWidth.GetMoneyValue) > 0 And CDbl(txtWeight.GetMoneyValue) > 0 And CDbl(txtAge.GetMoneyValue) > 0 Then
                        If intMemberGenderTF = 1 Then
                            ' With weight 65, height 170 and age 30: 66.47 + 893.75 + 850 - 202.8
                            ' = 1607.42, which rounds to 1607.4.
                            dblBasalMetabolicRatio = CInt((66.47 + (13.75 * CDbl(txtWeight.GetMoneyValue)) + (5 * CDbl(txtWidth.GetMoneyValue)) - (6.76 * CDbl(txtAge.GetMoneyValue))) * 10) / 10
                        Else
                            ' The same inputs give 655.1 + 621.4 + 314.5 - 140.4 = 1450.6.
                            dblBasalMetabolicRatio = CInt((655.1 + (9.56 * CDbl(txtWeight.GetMoneyValue)) + (1.85 * CDbl(txtWidth.GetMoneyValue)) - (4.68 * CDbl(txtAge.GetMoneyValue))) * 10) / 10
                        End If


                        txtBasalMetabolicRatio.Text = dblBasalMetabolicRatio.ToString
                    End If
                End If
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub
End Class
