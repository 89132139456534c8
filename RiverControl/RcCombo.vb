''' <summary>
''' Fills WinForms ComboBox controls, and a RiverCombo overload set, with RcCode items. Some lists
''' are fixed: regions and districts, service categories, age ranges, gender, banks, carriers,
''' mobile carriers and mail servers. Others are built at run time from serial ports, installed
''' fonts and date or hour ranges. Many fillers put an optional header item first, size the dropdown
''' at 19 pixels per item clamped to 320–480, and then select index 0. The region numbering 1–17 is
''' shared by three methods: the weather-area filler emits it as codes, fnGetWeatherArea maps it
''' back to a label, and fnSetComboAreaGuGun takes it to fill a dependent district list. Some
''' fillers clear the control first and others only append, so the append-only ones expect an empty
''' control. Exceptions are either swallowed, reported through RcReport, or rethrown wrapped,
''' depending on the method.
''' </summary>
Public NotInheritable Class RcCombo

    ''' <summary>
    ''' Appends the region list to cboTarget without clearing it, so a second call adds a second
    ''' full set. strHeaderText must not be Nothing, because .Length would throw; that exception is
    ''' swallowed by the empty Catch and leaves the control empty.
    ''' </summary>
    Public Shared Sub fnSetComboWeatherArea(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)

        Try
            cboTarget.BeginUpdate()
            ' The header carries code "-1", which fnGetWeatherArea treats as "no area". Its third
            ' argument is "", so it never collides with a real region.
            If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, "-1", ""))
            ' Codes "1" to "17", in this order, are the numbering that fnGetWeatherArea and
            ' fnSetComboAreaGuGun switch on, so a renumbering must change all three together. Only
            ' this first region passes a third argument.
            cboTarget.Items.Add(New RcCode("서울", "1", "서울특별시"))
            cboTarget.Items.Add(New RcCode("부산", "2"))
            cboTarget.Items.Add(New RcCode("대구", "3"))
            cboTarget.Items.Add(New RcCode("인천", "4"))
            cboTarget.Items.Add(New RcCode("광주", "5"))
            cboTarget.Items.Add(New RcCode("대전", "6"))
            cboTarget.Items.Add(New RcCode("울산", "7"))
            cboTarget.Items.Add(New RcCode("세종", "8"))
            cboTarget.Items.Add(New RcCode("경기", "9"))
            cboTarget.Items.Add(New RcCode("강원", "10"))
            cboTarget.Items.Add(New RcCode("충북", "11"))
            cboTarget.Items.Add(New RcCode("충남", "12"))
            cboTarget.Items.Add(New RcCode("전북", "13"))
            cboTarget.Items.Add(New RcCode("전남", "14"))
            cboTarget.Items.Add(New RcCode("경북", "15"))
            cboTarget.Items.Add(New RcCode("경남", "16"))
            cboTarget.Items.Add(New RcCode("제주", "17"))

            ' With a header there are 18 items: 18 × 19 = 342, which lies inside 320–480, so the
            ' height is 342. Without a header, 17 × 19 = 323. A list of 16 items or fewer stays at
            ' 320, and 26 or more is capped at 480.
            cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))
            ' Selects the header when one was added, otherwise the first region.
            cboTarget.SelectedIndex = 0
        Catch ex As Exception

        Finally
            ' EndUpdate sits in Finally so it is paired with BeginUpdate and drawing resumes even
            ' when an exception was swallowed above.
            cboTarget.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Reverse lookup from a region index to the same short label the weather-area combo shows. For
    ''' example, 9 returns "경기".
    ''' </summary>
    Public Shared Function fnGetWeatherArea(ByVal intAddrIdx As Integer) As String

        Dim strAddress1 As String = ""
        Select Case intAddrIdx
            ' Both 0 and the header's code -1 leave the result "". Because there is no Case Else,
            ' any value outside 1–17 also returns "".
            Case 0, -1
            Case 1
                strAddress1 = "서울"
            Case 2
                strAddress1 = "부산"
            Case 3
                strAddress1 = "대구"
            Case 4
                strAddress1 = "인천"
            Case 5
                strAddress1 = "광주"
            Case 6
                strAddress1 = "대전"
            Case 7
                strAddress1 = "울산"
            Case 8
                strAddress1 = "세종"
            Case 9
                strAddress1 = "경기"
            Case 10
                strAddress1 = "강원"
            Case 11
                strAddress1 = "충북"
            Case 12
                strAddress1 = "충남"
            Case 13
                strAddress1 = "전북"
            Case 14
                strAddress1 = "전남"
            Case 15
                strAddress1 = "경북"
            Case 16
                strAddress1 = "경남"
            Case 17
                strAddress1 = "제주"
        End Select
        ' The return value is assigned through the function name, so the "" default set at the
        ' start holds for every unmatched index.
        fnGetWeatherArea = strAddress1

    End Function

    ''' <summary>
    ''' Fills the district list for one region, using the same 1–17 indexes as the weather-area
    ''' combo. The header text is optional and defaults to "", so the .Length check is safe when it
    ''' is omitted.
    ''' </summary>
    Public Shared Sub fnSetComboAreaGuGun(ByVal cboTarget As ComboBox, ByVal intAddress1Idx As Integer, Optional ByVal strHeaderText As String = "")

        ' Clears first, so this method can be called again whenever the parent region changes.
        ' Clear also drops the selection to -1, and nothing later in this method selects an item.
        cboTarget.Items.Clear()
        ' Here the header code is the integer -1, not the string "-1" the other fillers pass.
        If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, -1))
        With cboTarget.Items
            ' Every item in a branch gets the parent region index as its second argument, not a
            ' number of its own. Districts within one region therefore share one code and differ
            ' only by their label.
            Select Case intAddress1Idx
                Case 1
                    cboTarget.Items.Add(New RcCode("강남구", 1))
                    cboTarget.Items.Add(New RcCode("강동구", 1))
                    cboTarget.Items.Add(New RcCode("강북구", 1))
                    cboTarget.Items.Add(New RcCode("강서구", 1))
                    cboTarget.Items.Add(New RcCode("관악구", 1))
                    cboTarget.Items.Add(New RcCode("광진구", 1))
                    cboTarget.Items.Add(New RcCode("구로구", 1))
                    cboTarget.Items.Add(New RcCode("금천구", 1))
                    cboTarget.Items.Add(New RcCode("노원구", 1))
                    cboTarget.Items.Add(New RcCode("도봉구", 1))
                    cboTarget.Items.Add(New RcCode("동대문구", 1))
                    cboTarget.Items.Add(New RcCode("동작구", 1))
                    cboTarget.Items.Add(New RcCode("마포구", 1))
                    cboTarget.Items.Add(New RcCode("서대문구", 1))
                    cboTarget.Items.Add(New RcCode("서초구", 1))
                    cboTarget.Items.Add(New RcCode("성동구", 1))
                    cboTarget.Items.Add(New RcCode("성북구", 1))
                    cboTarget.Items.Add(New RcCode("송파구", 1))
                    cboTarget.Items.Add(New RcCode("양천구", 1))
                    cboTarget.Items.Add(New RcCode("영등포구", 1))
                    cboTarget.Items.Add(New RcCode("용산구", 1))
                    cboTarget.Items.Add(New RcCode("은평구", 1))
                    cboTarget.Items.Add(New RcCode("종로구", 1))
                    cboTarget.Items.Add(New RcCode("중구", 1))
                    cboTarget.Items.Add(New RcCode("중랑구", 1))
                Case 2
                    cboTarget.Items.Add(New RcCode("강서구", 2))
                    cboTarget.Items.Add(New RcCode("금정구", 2))
                    cboTarget.Items.Add(New RcCode("기장군", 2))
                    cboTarget.Items.Add(New RcCode("남구", 2))
                    cboTarget.Items.Add(New RcCode("동구", 2))
                    cboTarget.Items.Add(New RcCode("동래구", 2))
                    cboTarget.Items.Add(New RcCode("부산진구", 2))
                    cboTarget.Items.Add(New RcCode("북구", 2))
                    cboTarget.Items.Add(New RcCode("사상구", 2))
                    cboTarget.Items.Add(New RcCode("사하구", 2))
                    cboTarget.Items.Add(New RcCode("서구", 2))
                    cboTarget.Items.Add(New RcCode("수영구", 2))
                    cboTarget.Items.Add(New RcCode("연제구", 2))
                    cboTarget.Items.Add(New RcCode("영도구", 2))
                    cboTarget.Items.Add(New RcCode("중구", 2))
                    cboTarget.Items.Add(New RcCode("해운대구", 2))
                Case 3
                    cboTarget.Items.Add(New RcCode("군위군", 3))
                    cboTarget.Items.Add(New RcCode("남구", 3))
                    cboTarget.Items.Add(New RcCode("달서구", 3))
                    cboTarget.Items.Add(New RcCode("달성군", 3))
                    cboTarget.Items.Add(New RcCode("동구", 3))
                    cboTarget.Items.Add(New RcCode("북구", 3))
                    cboTarget.Items.Add(New RcCode("서구", 3))
                    cboTarget.Items.Add(New RcCode("수성구", 3))
                    cboTarget.Items.Add(New RcCode("중구", 3))
                Case 4
                    cboTarget.Items.Add(New RcCode("강화군", 4))
                    cboTarget.Items.Add(New RcCode("계양구", 4))
                    cboTarget.Items.Add(New RcCode("남구", 4))
                    cboTarget.Items.Add(New RcCode("남동구", 4))
                    cboTarget.Items.Add(New RcCode("동구", 4))
                    cboTarget.Items.Add(New RcCode("부평구", 4))
                    cboTarget.Items.Add(New RcCode("서구", 4))
                    cboTarget.Items.Add(New RcCode("연수구", 4))
                    cboTarget.Items.Add(New RcCode("옹진군", 4))
                    cboTarget.Items.Add(New RcCode("중구", 4))
                Case 5
                    cboTarget.Items.Add(New RcCode("광산구", 5))
                    cboTarget.Items.Add(New RcCode("남구", 5))
                    cboTarget.Items.Add(New RcCode("동구", 5))
                    cboTarget.Items.Add(New RcCode("북구", 5))
                    cboTarget.Items.Add(New RcCode("서구", 5))
                Case 6
                    cboTarget.Items.Add(New RcCode("대덕구", 6))
                    cboTarget.Items.Add(New RcCode("동구", 6))
                    cboTarget.Items.Add(New RcCode("서구", 6))
                    cboTarget.Items.Add(New RcCode("유성구", 6))
                    cboTarget.Items.Add(New RcCode("중구", 6))
                Case 7
                    cboTarget.Items.Add(New RcCode("남구", 7))
                    cboTarget.Items.Add(New RcCode("동구", 7))
                    cboTarget.Items.Add(New RcCode("북구", 7))
                    cboTarget.Items.Add(New RcCode("울주군", 7))
                    cboTarget.Items.Add(New RcCode("중구", 7))
                ' Index 8 adds nothing, so for that region the list holds only the header, or is
                ' empty when no header text was given. The same happens for any index outside
                ' 1–17.
                Case 8
                Case 9
                    ' This is the largest branch, with 51 entries. A city and its districts appear
                    ' as separate items, for example "고양시" followed by "고양시 덕양구".
                    cboTarget.Items.Add(New RcCode("가평군", 9))
                    cboTarget.Items.Add(New RcCode("고양시", 9))
                    cboTarget.Items.Add(New RcCode("고양시 덕양구", 9))
                    cboTarget.Items.Add(New RcCode("고양시 일산동구", 9))
                    cboTarget.Items.Add(New RcCode("고양시 일산서구", 9))
                    cboTarget.Items.Add(New RcCode("과천시", 9))
                    cboTarget.Items.Add(New RcCode("광명시", 9))
                    cboTarget.Items.Add(New RcCode("광주시", 9))
                    cboTarget.Items.Add(New RcCode("구리시", 9))
                    cboTarget.Items.Add(New RcCode("군포시", 9))
                    cboTarget.Items.Add(New RcCode("김포시", 9))
                    cboTarget.Items.Add(New RcCode("남양주시", 9))
                    cboTarget.Items.Add(New RcCode("동두천시", 9))
                    cboTarget.Items.Add(New RcCode("부천시", 9))
                    cboTarget.Items.Add(New RcCode("부천시 소사구", 9))
                    cboTarget.Items.Add(New RcCode("부천시 오정구", 9))
                    cboTarget.Items.Add(New RcCode("부천시 원미구", 9))
                    cboTarget.Items.Add(New RcCode("성남시", 9))
                    cboTarget.Items.Add(New RcCode("성남시 분당구", 9))
                    cboTarget.Items.Add(New RcCode("성남시 수정구", 9))
                    cboTarget.Items.Add(New RcCode("성남시 중원구", 9))
                    cboTarget.Items.Add(New RcCode("수원시", 9))
                    cboTarget.Items.Add(New RcCode("수원시 권선구", 9))
                    cboTarget.Items.Add(New RcCode("수원시 영통구", 9))
                    cboTarget.Items.Add(New RcCode("수원시 장안구", 9))
                    cboTarget.Items.Add(New RcCode("수원시 팔달구", 9))
                    cboTarget.Items.Add(New RcCode("시흥시", 9))
                    cboTarget.Items.Add(New RcCode("안산시", 9))
                    cboTarget.Items.Add(New RcCode("안산시 단원구", 9))
                    cboTarget.Items.Add(New RcCode("안산시 상록구", 9))
                    cboTarget.Items.Add(New RcCode("안성시", 9))
                    cboTarget.Items.Add(New RcCode("안양시", 9))
                    cboTarget.Items.Add(New RcCode("안양시 동안구", 9))
                    cboTarget.Items.Add(New RcCode("안양시 만안구", 9))
                    cboTarget.Items.Add(New RcCode("양주시", 9))
                    cboTarget.Items.Add(New RcCode("양평군", 9))
                    cboTarget.Items.Add(New RcCode("여주시", 9))
                    cboTarget.Items.Add(New RcCode("연천군", 9))
                    cboTarget.Items.Add(New RcCode("오산시", 9))
                    cboTarget.Items.Add(New RcCode("용인시", 9))
                    cboTarget.Items.Add(New RcCode("용인시 기흥구", 9))
                    cboTarget.Items.Add(New RcCode("용인시 수지구", 9))
                    cboTarget.Items.Add(New RcCode("용인시 처인구", 9))
                    cboTarget.Items.Add(New RcCode("의왕시", 9))
                    cboTarget.Items.Add(New RcCode("의정부시", 9))
                    cboTarget.Items.Add(New RcCode("이천시", 9))
                    cboTarget.Items.Add(New RcCode("파주시", 9))
                    cboTarget.Items.Add(New RcCode("평택시", 9))
                    cboTarget.Items.Add(New RcCode("포천시", 9))
                    cboTarget.Items.Add(New RcCode("하남시", 9))
                    cboTarget.Items.Add(New RcCode("화성시", 9))
                Case 10
                    cboTarget.Items.Add(New RcCode("강릉시", 10))
                    cboTarget.Items.Add(New RcCode("고성군", 10))
                    cboTarget.Items.Add(New RcCode("동해시", 10))
                    cboTarget.Items.Add(New RcCode("삼척시", 10))
                    cboTarget.Items.Add(New RcCode("속초시", 10))
                    cboTarget.Items.Add(New RcCode("양구군", 10))
                    cboTarget.Items.Add(New RcCode("양양군", 10))
                    cboTarget.Items.Add(New RcCode("영월군", 10))
                    cboTarget.Items.Add(New RcCode("원주시", 10))
                    cboTarget.Items.Add(New RcCode("인제군", 10))
                    cboTarget.Items.Add(New RcCode("정선군", 10))
                    cboTarget.Items.Add(New RcCode("철원군", 10))
                    cboTarget.Items.Add(New RcCode("춘천시", 10))
                    cboTarget.Items.Add(New RcCode("태백시", 10))
                    cboTarget.Items.Add(New RcCode("평창군", 10))
                    cboTarget.Items.Add(New RcCode("홍천군", 10))
                    cboTarget.Items.Add(New RcCode("화천군", 10))
                    cboTarget.Items.Add(New RcCode("횡성군", 10))
                Case 11
                    cboTarget.Items.Add(New RcCode("괴산군", 11))
                    cboTarget.Items.Add(New RcCode("단양군", 11))
                    cboTarget.Items.Add(New RcCode("보은군", 11))
                    cboTarget.Items.Add(New RcCode("영동군", 11))
                    cboTarget.Items.Add(New RcCode("옥천군", 11))
                    cboTarget.Items.Add(New RcCode("음성군", 11))
                    cboTarget.Items.Add(New RcCode("제천시", 11))
                    cboTarget.Items.Add(New RcCode("증평군", 11))
                    cboTarget.Items.Add(New RcCode("진천군", 11))
                    cboTarget.Items.Add(New RcCode("청원군", 11))
                    cboTarget.Items.Add(New RcCode("청주시", 11))
                    cboTarget.Items.Add(New RcCode("청주시 상당구", 11))
                    cboTarget.Items.Add(New RcCode("청주시 흥덕구", 11))
                    cboTarget.Items.Add(New RcCode("충주시", 11))
                Case 12
                    cboTarget.Items.Add(New RcCode("계룡시", 12))
                    cboTarget.Items.Add(New RcCode("공주시", 12))
                    cboTarget.Items.Add(New RcCode("금산군", 12))
                    cboTarget.Items.Add(New RcCode("논산시", 12))
                    cboTarget.Items.Add(New RcCode("당진시", 12))
                    cboTarget.Items.Add(New RcCode("보령시", 12))
                    cboTarget.Items.Add(New RcCode("부여군", 12))
                    cboTarget.Items.Add(New RcCode("서산시", 12))
                    cboTarget.Items.Add(New RcCode("서천군", 12))
                    cboTarget.Items.Add(New RcCode("아산시", 12))
                    cboTarget.Items.Add(New RcCode("예산군", 12))
                    cboTarget.Items.Add(New RcCode("천안시", 12))
                    cboTarget.Items.Add(New RcCode("천안시 동남구", 12))
                    cboTarget.Items.Add(New RcCode("천안시 서북구", 12))
                    cboTarget.Items.Add(New RcCode("청양군", 12))
                    cboTarget.Items.Add(New RcCode("태안군", 12))
                    cboTarget.Items.Add(New RcCode("홍성군", 12))
                Case 13
                    cboTarget.Items.Add(New RcCode("고창군", 13))
                    cboTarget.Items.Add(New RcCode("군산시", 13))
                    cboTarget.Items.Add(New RcCode("김제시", 13))
                    cboTarget.Items.Add(New RcCode("남원시", 13))
                    cboTarget.Items.Add(New RcCode("무주군", 13))
                    cboTarget.Items.Add(New RcCode("부안군", 13))
                    cboTarget.Items.Add(New RcCode("순창군", 13))
                    cboTarget.Items.Add(New RcCode("완주군", 13))
                    cboTarget.Items.Add(New RcCode("익산시", 13))
                    cboTarget.Items.Add(New RcCode("임실군", 13))
                    cboTarget.Items.Add(New RcCode("장수군", 13))
                    cboTarget.Items.Add(New RcCode("전주시", 13))
                    cboTarget.Items.Add(New RcCode("전주시 덕진구", 13))
                    cboTarget.Items.Add(New RcCode("전주시 완산구", 13))
                    cboTarget.Items.Add(New RcCode("정읍시", 13))
                    cboTarget.Items.Add(New RcCode("진안군", 13))
                Case 14
                    cboTarget.Items.Add(New RcCode("강진군", 14))
                    cboTarget.Items.Add(New RcCode("고흥군", 14))
                    cboTarget.Items.Add(New RcCode("곡성군", 14))
                    cboTarget.Items.Add(New RcCode("광양시", 14))
                    cboTarget.Items.Add(New RcCode("구례군", 14))
                    cboTarget.Items.Add(New RcCode("나주시", 14))
                    cboTarget.Items.Add(New RcCode("담양군", 14))
                    cboTarget.Items.Add(New RcCode("목포시", 14))
                    cboTarget.Items.Add(New RcCode("무안군", 14))
                    cboTarget.Items.Add(New RcCode("보성군", 14))
                    cboTarget.Items.Add(New RcCode("순천시", 14))
                    cboTarget.Items.Add(New RcCode("신안군", 14))
                    cboTarget.Items.Add(New RcCode("여수시", 14))
                    cboTarget.Items.Add(New RcCode("영광군", 14))
                    cboTarget.Items.Add(New RcCode("영암군", 14))
                    cboTarget.Items.Add(New RcCode("완도군", 14))
                    cboTarget.Items.Add(New RcCode("장성군", 14))
                    cboTarget.Items.Add(New RcCode("장흥군", 14))
                    cboTarget.Items.Add(New RcCode("진도군", 14))
                    cboTarget.Items.Add(New RcCode("함평군", 14))
                    cboTarget.Items.Add(New RcCode("해남군", 14))
                    cboTarget.Items.Add(New RcCode("화순군", 14))
                Case 15
                    cboTarget.Items.Add(New RcCode("경산시", 15))
                    cboTarget.Items.Add(New RcCode("경주시", 15))
                    cboTarget.Items.Add(New RcCode("고령군", 15))
                    cboTarget.Items.Add(New RcCode("구미시", 15))
                    cboTarget.Items.Add(New RcCode("김천시", 15))
                    cboTarget.Items.Add(New RcCode("문경시", 15))
                    cboTarget.Items.Add(New RcCode("봉화군", 15))
                    cboTarget.Items.Add(New RcCode("상주시", 15))
                    cboTarget.Items.Add(New RcCode("성주군", 15))
                    cboTarget.Items.Add(New RcCode("안동시", 15))
                    cboTarget.Items.Add(New RcCode("영덕군", 15))
                    cboTarget.Items.Add(New RcCode("영양군", 15))
                    cboTarget.Items.Add(New RcCode("영주시", 15))
                    cboTarget.Items.Add(New RcCode("영천시", 15))
                    cboTarget.Items.Add(New RcCode("예천군", 15))
                    cboTarget.Items.Add(New RcCode("울릉군", 15))
                    cboTarget.Items.Add(New RcCode("울진군", 15))
                    cboTarget.Items.Add(New RcCode("의성군", 15))
                    cboTarget.Items.Add(New RcCode("청도군", 15))
                    cboTarget.Items.Add(New RcCode("청송군", 15))
                    cboTarget.Items.Add(New RcCode("칠곡군", 15))
                    cboTarget.Items.Add(New RcCode("포항시", 15))
                    cboTarget.Items.Add(New RcCode("포항시 남구", 15))
                    cboTarget.Items.Add(New RcCode("포항시 북구", 15))
                Case 16
                    cboTarget.Items.Add(New RcCode("거제시", 16))
                    cboTarget.Items.Add(New RcCode("거창군", 16))
                    cboTarget.Items.Add(New RcCode("고성군", 16))
                    cboTarget.Items.Add(New RcCode("김해시", 16))
                    cboTarget.Items.Add(New RcCode("남해군", 16))
                    cboTarget.Items.Add(New RcCode("밀양시", 16))
                    cboTarget.Items.Add(New RcCode("사천시", 16))
                    cboTarget.Items.Add(New RcCode("산청군", 16))
                    cboTarget.Items.Add(New RcCode("양산시", 16))
                    cboTarget.Items.Add(New RcCode("의령군", 16))
                    cboTarget.Items.Add(New RcCode("진주시", 16))
                    cboTarget.Items.Add(New RcCode("창녕군", 16))
                    cboTarget.Items.Add(New RcCode("창원시", 16))
                    cboTarget.Items.Add(New RcCode("창원시 마산합포구", 16))
                    cboTarget.Items.Add(New RcCode("창원시 마산회원구", 16))
                    cboTarget.Items.Add(New RcCode("창원시 성산구", 16))
                    cboTarget.Items.Add(New RcCode("창원시 의창구", 16))
                    cboTarget.Items.Add(New RcCode("창원시 진해구", 16))
                    cboTarget.Items.Add(New RcCode("통영시", 16))
                    cboTarget.Items.Add(New RcCode("하동군", 16))
                    cboTarget.Items.Add(New RcCode("함안군", 16))
                    cboTarget.Items.Add(New RcCode("함양군", 16))
                    cboTarget.Items.Add(New RcCode("합천군", 16))
                Case 17
                    cboTarget.Items.Add(New RcCode("서귀포시", 17))
                    cboTarget.Items.Add(New RcCode("제주시", 17))
            End Select
        End With


        ' Index 9 without a header gives 51 × 19 = 969, capped to 480. Index 17 with a header
        ' gives 3 × 19 = 57, raised to 320. The height is recomputed on every call because the
        ' item count changes with the region.
        cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))
    End Sub

    ''' <summary>
    ''' Appends the header (code "-1") and 16 categories coded "1" to "16". It does not clear and
    ''' has no Try, so a Nothing header throws to the caller. With a header the height is 17 × 19 =
    ''' 323.
    ''' </summary>
    Public Shared Sub fnSetComboServiceType(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, "-1"))
        cboTarget.Items.Add(New RcCode("음식점", "1"))
        cboTarget.Items.Add(New RcCode("뷰티샵", "2"))
        cboTarget.Items.Add(New RcCode("숙박", "3"))
        cboTarget.Items.Add(New RcCode("기타 지역업체", "4"))
        cboTarget.Items.Add(New RcCode("뷰티제품", "5"))
        cboTarget.Items.Add(New RcCode("패션", "6"))
        cboTarget.Items.Add(New RcCode("식품", "7"))
        cboTarget.Items.Add(New RcCode("생활용품", "8"))
        cboTarget.Items.Add(New RcCode("유아동용품", "9"))
        cboTarget.Items.Add(New RcCode("디지털기기", "10"))
        cboTarget.Items.Add(New RcCode("도서", "11"))
        cboTarget.Items.Add(New RcCode("쇼핑몰", "12"))
        cboTarget.Items.Add(New RcCode("모바일앱", "13"))
        cboTarget.Items.Add(New RcCode("인터넷서비스", "14"))
        cboTarget.Items.Add(New RcCode("기타 상품", "15"))
        cboTarget.Items.Add(New RcCode("기타 서비스", "16"))
        cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))
        cboTarget.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Rebuilds the list from the serial ports currently present. When blnNonTF is True, a leading
    ''' "사용 안 함" entry with an empty code comes first.
    ''' </summary>
    Public Shared Sub fnSetComboSerialPort(ByVal cboCombo As ComboBox, ByVal blnNonTF As Boolean)
        Try
            cboCombo.BeginUpdate()
            ' Clears first because the set of ports can change between calls.
            cboCombo.Items.Clear()
            If blnNonTF Then cboCombo.Items.Add(New RcCode("사용 안 함", ""))
            ' My.Computer.Ports.SerialPortNames returns the port names known to the system at the
            ' moment of the call.
            For Each strPortName As String In My.Computer.Ports.SerialPortNames
                ' The port name serves as both the label and the code, so a caller can open the
                ' port directly from the selected item's value.
                cboCombo.Items.Add(New RcCode(strPortName, strPortName))
            Next
        Catch ex As Exception
            ' The error is reported, not rethrown; the Finally block still selects and enables
            ' whatever was added before the failure.
            RcReport.fnErrorReportMyself("RcCombo:fnSetComboSerialPort", ex, "")
        Finally
            '----------------------------------------------------------
            ' 공통 옵션 설정
            If cboCombo.Items.Count > 0 Then
                ' When blnNonTF is True the count is always at least 1, so the control always ends
                ' enabled with the "사용 안 함" entry selected.
                cboCombo.SelectedIndex = 0
                cboCombo.Enabled = True
            Else
                ' Disabled while the list is empty, and enabled again by a later call that finds
                ' ports.
                cboCombo.Enabled = False
            End If
            ' EndUpdate comes last so the selection and enabled state are drawn in one repaint.
            cboCombo.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Clears the list and fills it with installed font family names. An optional header with an
    ''' empty code comes first.
    ''' </summary>
    Public Shared Sub fnSetComboFont(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)

        Try
            cboTarget.BeginUpdate()
            cboTarget.Items.Clear()
            If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, ""))
            ' FontFamily.Families lists the families available to the current graphics context.
            ' Only those offering both Regular and Bold are kept. The plain And evaluates both
            ' IsStyleAvailable calls for every family.
            For Each ff As FontFamily In FontFamily.Families
                If ff.IsStyleAvailable(FontStyle.Regular) = True And
                    ff.IsStyleAvailable(FontStyle.Bold) = True Then
                    ' The family name is both the label and the code, so the value can be passed
                    ' straight to a Font constructor.
                    cboTarget.Items.Add(New RcCode(ff.Name, ff.Name))
                End If
            Next

        Catch ex As Exception
            RcReport.fnErrorReportMyself("RcCombo:fnSetComboFont", ex, "")
        Finally
            '----------------------------------------------------------
            ' 공통 옵션 설정
            cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))

            ' The height is set just above, in Finally, so a partial list left by an error is
            ' still sized. When a header was given, the count is at least 1 and the control is
            ' never disabled.
            If cboTarget.Items.Count > 0 Then
                cboTarget.SelectedIndex = 0
            Else
                ' Unlike the serial port list, the control is disabled when no font
                ' qualifies and is never re-enabled here.
                cboTarget.Enabled = False
            End If

            ' Pairs with BeginUpdate in every path.
            cboTarget.EndUpdate()
        End Try

    End Sub


    ''' <summary>
    ''' Appends age bands whose codes are the decade's lower bound. The youngest band uses "0", and
    ''' the header's "-1" keeps it distinct from that band. With a header there are 7 items: 7 × 19
    ''' = 133, raised to the 320 minimum.
    ''' </summary>
    Public Shared Sub fnSetComboAgeRange(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, "-1"))
        cboTarget.Items.Add(New RcCode("영유아", "0"))
        cboTarget.Items.Add(New RcCode("10대", "10"))
        cboTarget.Items.Add(New RcCode("20대", "20"))
        cboTarget.Items.Add(New RcCode("30대", "30"))
        cboTarget.Items.Add(New RcCode("40대", "40"))
        cboTarget.Items.Add(New RcCode("50대 이상", "50"))

        cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))
        cboTarget.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The codes are "1" and "0", and the header uses "-1", so a header selection cannot be
    ''' mistaken for the "0" entry.
    ''' </summary>
    Public Shared Sub fnSetComboGender(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)
        If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, "-1"))
        cboTarget.Items.Add(New RcCode("남", "1"))
        cboTarget.Items.Add(New RcCode("여", "0"))
        cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))
        cboTarget.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Appends bank entries, each with three arguments: a short label, a second name string that
    ''' for some entries is longer than the label, and a three-digit code string. Nothing is cleared
    ''' first.
    ''' </summary>
    Public Shared Sub fnSetComboBank(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)

        Try
            cboTarget.BeginUpdate()
            If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, "", ""))
            cboTarget.Items.Add(New RcCode("국민", "국민", "004"))
            cboTarget.Items.Add(New RcCode("기업", "기업", "003"))
            cboTarget.Items.Add(New RcCode("농협", "농협", "011"))
            cboTarget.Items.Add(New RcCode("신한", "신한", "088"))
            cboTarget.Items.Add(New RcCode("산업", "산업", "002"))
            cboTarget.Items.Add(New RcCode("우리", "우리", "020"))
            cboTarget.Items.Add(New RcCode("씨티", "씨티", "027"))
            cboTarget.Items.Add(New RcCode("하나", "하나", "081"))
            cboTarget.Items.Add(New RcCode("제일", "SC제일", "023"))
            cboTarget.Items.Add(New RcCode("경남", "경남", "039"))
            cboTarget.Items.Add(New RcCode("광주", "광주", "034"))
            cboTarget.Items.Add(New RcCode("대구", "대구", "031"))
            cboTarget.Items.Add(New RcCode("부산", "부산", "032"))
            cboTarget.Items.Add(New RcCode("전북", "전북", "037"))
            cboTarget.Items.Add(New RcCode("제주", "제주", "035"))
            cboTarget.Items.Add(New RcCode("우체국", "우체국", "071"))
            cboTarget.Items.Add(New RcCode("도이치", "도이치", "055"))
            cboTarget.Items.Add(New RcCode("카카오뱅크", "카카오뱅크", "090"))
            cboTarget.Items.Add(New RcCode("케이뱅크", "케이뱅크", "089"))
            cboTarget.Items.Add(New RcCode("토스뱅크", "토스뱅크", "092"))
            cboTarget.Items.Add(New RcCode("새마을금고", "새마을금고", "045"))
            cboTarget.Items.Add(New RcCode("수협", "수협중앙회", "007"))
            cboTarget.Items.Add(New RcCode("신협", "신협중앙회", "048"))
            cboTarget.Items.Add(New RcCode("상호저축", "상호저축은행", "050"))
            cboTarget.Items.Add(New RcCode("HSBC", "HSBC", "054"))
            ' The last two entries pass "" as the third argument, the same value as the header.
            ' That field alone cannot tell them apart from the header.
            cboTarget.Items.Add(New RcCode("산림조합", "산림조합중앙회", ""))
            cboTarget.Items.Add(New RcCode("아메리카", "뱅크오브아메리카", ""))

            ' With a header, 28 × 19 = 532; without one, 27 × 19 = 513. Both are capped to 480.
            cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))
            cboTarget.SelectedIndex = 0
        Catch ex As Exception

        Finally
            cboTarget.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' The RiverCombo overload lists years from the current year down to 120 years earlier. Instead
    ''' of selecting by index, it sets Text to the current year.
    ''' </summary>
    Public Shared Sub fnSetComboYear(ByVal cboTarget As RiverCombo, ByVal strHeaderText As String)

        Try
            cboTarget.BeginUpdate()
            If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, ""))
            Dim iCnt As Integer = 0
            ' With current year Y, the Step -1 loop runs Y, Y-1, … Y-120, which is 121 entries
            ' with the newest first.
            For iCnt = Now.Year To Now.Year - 120 Step -1
                ' The label is the year digits followed by "년", and the code is the integer year.
                cboTarget.Items.Add(New RcCode(iCnt & "년", iCnt))
            Next
            ' There are always at least 121 items, so the height is always 480.
            cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))
            ' Assigns the bare year digits, without the "년" suffix that the item labels carry.
            cboTarget.Text = Now.Year
        Catch ex As Exception

        Finally
            cboTarget.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Builds the same descending year list for a plain ComboBox. It selects index 0, which is the
    ''' header if present, otherwise the current year.
    ''' </summary>
    Public Shared Sub fnSetComboYear(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)

        Try
            cboTarget.BeginUpdate()
            If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, ""))
            Dim iCnt As Integer = 0
            For iCnt = Now.Year To Now.Year - 120 Step -1
                cboTarget.Items.Add(New RcCode(iCnt & "년", iCnt))
            Next
            cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))
            cboTarget.SelectedIndex = 0
        Catch ex As Exception

        Finally
            cboTarget.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' The RiverCombo month filler. The header's code is strDefaultText rather than a fixed "", so
    ''' a caller can choose the value that "no month" carries.
    ''' </summary>
    Public Shared Sub fnSetComboMonth(ByVal cboTarget As RiverCombo, ByVal strHeaderText As String, Optional ByVal strDefaultText As String = "")

        Try
            cboTarget.BeginUpdate()
            If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, strDefaultText))
            Dim iCnt As Integer = 0
            ' Months 1 to 12. The label is the number followed by "월", and the code is the integer
            ' month.
            For iCnt = 1 To 12
                cboTarget.Items.Add(New RcCode(iCnt & "월", iCnt))
            Next
            ' With 12 or 13 items, the height is at most 247, raised to 320.
            cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))
            ' Sets Text to the current month number as bare digits.
            cboTarget.Text = Now.Month
        Catch ex As Exception

        Finally
            cboTarget.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' The plain ComboBox month filler. The header code is fixed to "" and index 0 is selected
    ''' instead of the current month.
    ''' </summary>
    Public Shared Sub fnSetComboMonth(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)

        Try
            cboTarget.BeginUpdate()
            If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, ""))
            Dim iCnt As Integer = 0
            For iCnt = 1 To 12
                cboTarget.Items.Add(New RcCode(iCnt & "월", iCnt))
            Next
            cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))
            cboTarget.SelectedIndex = 0
        Catch ex As Exception

        Finally
            cboTarget.EndUpdate()
        End Try

    End Sub


    ''' <summary>
    ''' The RiverCombo day filler. It always lists 1 to 31, independent of any month, so days such
    ''' as 31 appear even for shorter months. The header code is strDefaultText.
    ''' </summary>
    Public Shared Sub fnSetComboDay(ByVal cboTarget As RiverCombo, ByVal strHeaderText As String, Optional ByVal strDefaultText As String = "")

        Try
            cboTarget.BeginUpdate()
            If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, strDefaultText))
            Dim iCnt As Integer = 0
            For iCnt = 1 To 31
                cboTarget.Items.Add(New RcCode(iCnt & "일", iCnt))
            Next
            ' With 31 or 32 items the product is 589 or 608, capped to 480.
            cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))
            ' Sets Text to today's day of the month as bare digits.
            cboTarget.Text = Now.Day
        Catch ex As Exception

        Finally
            cboTarget.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' The plain ComboBox day filler. The header code is "" and index 0 is selected.
    ''' </summary>
    Public Shared Sub fnSetComboDay(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)

        Try
            cboTarget.BeginUpdate()
            If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, ""))
            Dim iCnt As Integer = 0
            For iCnt = 1 To 31
                cboTarget.Items.Add(New RcCode(iCnt & "일", iCnt))
            Next
            cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))
            cboTarget.SelectedIndex = 0
        Catch ex As Exception

        Finally
            cboTarget.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Appends hours 0 to 23 on a 24-hour scale, labelled with "시" and coded by the integer hour.
    ''' With a header there are 25 items: 25 × 19 = 475, the largest size below the 480 cap. Without
    ''' a header, 24 × 19 = 456.
    ''' </summary>
    Public Shared Sub fnSetComboHour(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)

        Try
            cboTarget.BeginUpdate()
            If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, ""))
            Dim iCnt As Integer = 0
            For iCnt = 0 To 23
                cboTarget.Items.Add(New RcCode(iCnt & "시", iCnt))
            Next
            cboTarget.DropDownHeight = Math.Max(320, Math.Min(480, cboTarget.Items.Count * 19))
            cboTarget.SelectedIndex = 0
        Catch ex As Exception

        Finally
            cboTarget.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Appends carrier entries after an optional header with code "". Several entries use a code
    ''' shorter than or different from the label. No height is set and nothing is cleared, so the
    ''' control's own DropDownHeight applies.
    ''' </summary>
    Public Shared Sub fnSetComboLogis(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)

        If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, ""))
        cboTarget.Items.Add(New RcCode("CJ대한통운", "CJ대한통운"))
        cboTarget.Items.Add(New RcCode("우체국택배", "우체국"))
        cboTarget.Items.Add(New RcCode("한진택배", "한진"))
        cboTarget.Items.Add(New RcCode("롯데택배", "롯데"))
        cboTarget.Items.Add(New RcCode("로젠택배", "로젠"))
        cboTarget.Items.Add(New RcCode("홈픽택배", "홈픽"))
        cboTarget.Items.Add(New RcCode("CVSnet편의점", "편의점"))
        cboTarget.Items.Add(New RcCode("CU편의점", "CU편의점"))
        cboTarget.Items.Add(New RcCode("경동택배", "경동"))
        cboTarget.Items.Add(New RcCode("대신택배", "대신"))
        cboTarget.Items.Add(New RcCode("일양로지스", "일양"))
        cboTarget.Items.Add(New RcCode("합동택배", "합동"))
        cboTarget.Items.Add(New RcCode("건영택배", "건영"))
        cboTarget.Items.Add(New RcCode("천일택배", "천일"))
        cboTarget.Items.Add(New RcCode("한덱스", "한덱스"))
        cboTarget.Items.Add(New RcCode("한의사랑", "한의사랑"))
        cboTarget.Items.Add(New RcCode("EMS", "EMS"))
        cboTarget.Items.Add(New RcCode("DHL", "DHL"))
        cboTarget.Items.Add(New RcCode("TNT Express", "TXT"))
        cboTarget.Items.Add(New RcCode("UPS", "UPS"))
        cboTarget.Items.Add(New RcCode("Fedex", "Fedex"))
        cboTarget.Items.Add(New RcCode("USPS", "USPS"))
        cboTarget.Items.Add(New RcCode("i-Parcel", "i-Parcel"))
        cboTarget.Items.Add(New RcCode("범한판토스", "범한판토스"))
        cboTarget.Items.Add(New RcCode("에어보이익스프레스", "에어보이"))
        cboTarget.Items.Add(New RcCode("GSMNtoN", "GSMNtoN"))
        cboTarget.Items.Add(New RcCode("APEX", "APEX"))
        cboTarget.Items.Add(New RcCode("KGL네트웍스", "KGL네트웍스"))
        cboTarget.Items.Add(New RcCode("굿투럭", "굿투럭"))
        cboTarget.Items.Add(New RcCode("호남택배", "호남"))
        cboTarget.Items.Add(New RcCode("KG로지스", "KG로지스"))
        cboTarget.Items.Add(New RcCode("KGB택배", "KGB"))
        cboTarget.Items.Add(New RcCode("GTX로지스", "GTX"))
        cboTarget.Items.Add(New RcCode("기타", "기타"))
        ' Selects the header, or the first carrier when no header was given. It needs at least one
        ' item, which the fixed list guarantees.
        cboTarget.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Appends six mobile carrier entries whose label and code are identical. The header code is
    ''' "".
    ''' </summary>
    Public Shared Sub fnSetComboMobile(ByVal cboTarget As ComboBox, ByVal strHeaderText As String)

        If strHeaderText.Length > 0 Then cboTarget.Items.Add(New RcCode(strHeaderText, ""))
        cboTarget.Items.Add(New RcCode("SK", "SK"))
        cboTarget.Items.Add(New RcCode("KT", "KT"))
        cboTarget.Items.Add(New RcCode("LG", "LG"))
        cboTarget.Items.Add(New RcCode("SK알뜰폰", "SK알뜰폰"))
        cboTarget.Items.Add(New RcCode("KT알뜰폰", "KT알뜰폰"))
        cboTarget.Items.Add(New RcCode("LG알뜰폰", "LG알뜰폰"))
        cboTarget.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Clears the list and fills it with preset mail servers. Each item is built from a label,
    ''' host, port, a help-page string and two Boolean flags. The header item takes five arguments:
    ''' an empty host and port 0.
    ''' </summary>
    Public Shared Sub fnSetComboSMTPServer(ByVal cboCombo As ComboBox, ByVal strHeaderText As String, Optional ByVal blnDirectInputTF As Boolean = False)

        Try
            cboCombo.BeginUpdate()
            cboCombo.Items.Clear()
            If strHeaderText.Length > 0 Then cboCombo.Items.Add(New RcCode(strHeaderText, "", 0, "", True))
            ' The ports used, 587 and 465, are the standard SMTP submission ports. 587 is normally
            ' used with STARTTLS and 465 with implicit TLS.
            cboCombo.Items.Add(New RcCode("네이버", "smtp.naver.com", 587, "https://help.naver.com/support/contents/contents.nhn?serviceNo=2342&categoryNo=2281", True, True))
            cboCombo.Items.Add(New RcCode("다음", "smtp.daum.net", 465, "http://cs.daum.net/faq/43/9234.html?faqId=24082#24083", True, True))
            cboCombo.Items.Add(New RcCode("구글", "smtp.gmail.com", 587, "https://mailguide.example/gmail-smtp", True, True))
            cboCombo.Items.Add(New RcCode("네이트", "smtp.mail.nate.com", 465, "http://mail3.nate.com/app/option/out_imap/", True, True))
            ' Only when blnDirectInputTF is True, adds an entry with host "-" and port -1. A
            ' caller can check for these values to switch to manual entry.
            If blnDirectInputTF Then cboCombo.Items.Add(New RcCode("직접 입력", "-", -1, "", True, True))
        Catch ex As Exception
            ' Wraps the error in a new Exception with a prefixed message and keeps the original as
            ' InnerException. The Finally block still runs before the exception propagates.
            Throw (New Exception("DF:fnSetComboPayWay" & ex.Message & vbNewLine & "", ex))
        Finally
            cboCombo.EndUpdate()
            ' The selection is made after EndUpdate and inside Finally, so it also runs on the
            ' error path.
            cboCombo.SelectedIndex = 0
        End Try

    End Sub


    ''' <summary>
    ''' Kit v3.0 ComboBox Wrapping
    ''' </summary>
    Public Shared Sub fnSetComboMenual(ByVal cboCombo As ComboBox, ByVal ParamArray codeItem() As RcCode)
        ' The ParamArray-only overload always clears the list first, so it replaces the contents
        ' with codeItem.
        fnSetComboMenual(cboCombo, True, codeItem)
    End Sub

    ''' <summary>
    ''' With blnClearTF False, codeItem is appended after the existing items and index 0 is selected
    ''' afterwards.
    ''' </summary>
    Public Shared Sub fnSetComboMenual(ByVal cboCombo As ComboBox, ByVal blnClearTF As Boolean, ByVal ParamArray codeItem() As RcCode)

        Try
            cboCombo.BeginUpdate()
            If blnClearTF Then cboCombo.Items.Clear()
            ' AddRange adds the items in array order, so the first argument becomes index 0 and is
            ' the item selected below.
            cboCombo.Items.AddRange(codeItem)
            cboCombo.EndUpdate()
            ' When clearing was requested and codeItem is empty, the list is empty and this
            ' assignment throws ArgumentOutOfRangeException. That exception reaches the caller
            ' wrapped by the Catch below.
            cboCombo.SelectedIndex = 0
        Catch ex As Exception
            ' Rethrows with a method-tagged message and keeps the original exception as
            ' InnerException.
            Throw (New Exception("DF_Combo:fnSetComboMenual" & ex.Message & vbNewLine & "", ex))
        End Try

    End Sub


End Class
