' Turns the date and time picked in the combo boxes into four stem-branch pairs (year, month, day
' and hour), shows each pair in its text box, and then fills the point text boxes from those
' pairs. fourbar drives everything. Year, month and day are worked out first, the hour stem is
' derived from the day stem, and the point routines read the shared Num and character fields those
' steps leave behind. The Num fields hold stems as 1 to 10 and branches as 1 to 12, while Tengun
' and Digi take the raw remainder, where 0 stands for the last one. RadioButton1 recomputes at
' once and then every minute through Timer1, RadioButton2 stops the timer and recomputes once, and
' RadioButton3 or disposing the form ends the application.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The timer is started and its interval set to 60000 ms. Time_Combobox runs before fourbar, so
    ''' the pillars are computed from whatever it leaves in the combo boxes, the same order each
    ''' tick repeats.
    ''' </summary>
    Private Sub RadioButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        Timer1.Start()
        Timer1.Interval = 60000
        Time_Combobox()
        fourbar()

    End Sub

    ''' <summary>
    ''' With the timer stopped, the combo boxes stay as the user sets them, and this single fourbar
    ''' call computes from those values.
    ''' </summary>
    Private Sub RadioButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        Timer1.Stop()
        fourbar()

    End Sub

    Private Sub RadioButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.Click
        Application.Exit()

    End Sub

    ''' <summary>
    ''' Disposing the form ends the whole application, the same as RadioButton3.
    ''' </summary>
    Private Sub Form1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Application.Exit()

    End Sub

    ''' <summary>
    ''' Ticks once a minute after RadioButton1 sets the interval, refreshing the combo boxes first
    ''' and then the pillars.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Time_Combobox()
        fourbar()
    End Sub


    ''' <summary>
    ''' The order is fixed. The hour stem below needs dayTengunNum, and every point routine after it
    ''' reads the time and day fields, so moving any of them earlier would make it read the previous
    ''' run's values.
    ''' </summary>
    Private Sub fourbar()

        year_method_1()
        TextBoxY2.Text = yearTengun & yearDigi
        month_method_2()
        TextBoxM2.Text = monthTengun & monthDigi
        daymethod3()
        TextBoxD2.Text = dayTengun & dayDigi

        'time
        Dim k As Int16
        ' If the hour box cannot be parsed, the empty Catch leaves k at 0, which falls in the same
        ' 子 hour as 23.
        Try
            k = Int16.Parse(ComboBoxH1.Text)
        Catch ex As Exception
        End Try
        ' Each branch covers two clock hours, with 子 starting at 23. For example, k=23 gives
        ' (24\2+1) Mod 12 = 1 (子) and k=1 gives 2 (丑), while k=22 gives 12 Mod 12 = 0, which is
        ' stored as 12 and shown by Digi(0) as 亥.
        timeDigiNum = IIf(((k + 1) \ 2 + 1) Mod 12 = 0, 12, ((k + 1) \ 2 + 1) Mod 12)
        timeDigi = Digi(((k + 1) \ 2 + 1) Mod 12)

        Dim extra As Int16
        ' extra is the stem number of this day's 子 hour: day stems 1 and 6 start at 1, 2 and 7 at
        ' 3, and so on in steps of 2. A dayTengunNum outside 1 to 10 leaves extra at 0.
        Select Case dayTengunNum
            Case 1, 6
                extra = 1
            Case 2, 7
                extra = 3
            Case 3, 8
                extra = 5
            Case 4, 9
                extra = 7
            Case 5, 10
                extra = 9
        End Select
        ' Counts on from the 子 hour's stem. Day stem 2 gives extra 3, and hour 午 (timeDigiNum 7)
        ' then gives (3 + 7 - 1) Mod 10 = 9, which is 壬. A remainder of 0 is 癸 and is stored as
        ' 10.
        timeTengun = Tengun((extra + timeDigiNum - 1) Mod 10)
        timeTengunNum = IIf((extra + timeDigiNum - 1) Mod 10 = 0, 10, (extra + timeDigiNum - 1) Mod 10)

        TextBoxT2.Text = timeTengun & timeDigi

        'ziwuliuzhu shiufon Najia
        Sub_ziwuliuzhu_shiufon_najia()

        'ziwuliuzhu time 00:00:00=today's 子初 - First
        Sub_ziwuliuzhu_time_gi_1()

        'ziwuliuzhu time 00:00:00 = today's 子時 - Second
        Sub_ziwuliuzhu_time_gi_2()

        OneDayfourTime()

        'Lingguibafa
        Sub_LingguiBafa()

        'Fei Tonbafa
        Sub_FeiTonBafa()

        ziwuliuzhu_shiuchinfon()

    End Sub

    ''' <summary>
    ''' Sets the year fields from the calendar year, stepping back one year when the moment is not
    ''' after that year's 立春 entry.
    ''' </summary>
    Private Sub year_method_1()
        Dim currentTime, liChunTime As Date
        Dim jieyearN As Int16
        Dim guinganN As Integer
        currentTime = Date.Parse(ComboBoxM1.Text & "/" & ComboBoxD1.Text & "/" & ComboBoxY1.Text & " " & ComboBoxH1.Text & ":" & ComboBoxMin1.Text & ":" & ComboBoxS1.Text, System.Globalization.CultureInfo.InvariantCulture)
        ' Each jieQi entry is "MMDDhhmmss". The row is year-1900, so the chosen year must fall
        ' inside the table. The date is assembled as month/day/year, so Date.Parse reads it with
        ' the invariant culture, whatever the user's regional setting.
        liChunTime = Date.Parse(jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(0, 2) & "/" & jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(2, 2) & "/" & ComboBoxY1.Text & " " & jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(4, 2) & ":" & jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(6, 2) & ":" & jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(8, 2), System.Globalization.CultureInfo.InvariantCulture)
        ' The comparison is strict, so a moment exactly equal to 立春 still counts as the previous
        ' year.
        If Date.Compare(currentTime, liChunTime) > 0 Then
            jieyearN = Int16.Parse(ComboBoxY1.Text)
        Else
            jieyearN = Int16.Parse(ComboBoxY1.Text) - 1
        End If

        ' For 2024, (2024 + 10153917) Mod 60 = 41. Then 41 Mod 10 = 1 gives 甲 and 41 Mod 12 = 5
        ' gives 辰.
        guinganN = (jieyearN + 10153917) Mod 60
        ' A remainder of 0 is stored as 10 here and as 12 for the branch below, so the Num fields
        ' run 1 to 10 and 1 to 12, while Tengun and Digi are given the raw remainder.
        yearTengunNum = IIf(guinganN Mod 10 = 0, 10, guinganN Mod 10)
        yearTengun = Tengun(guinganN Mod 10)
        yearDigiNum = IIf(guinganN Mod 12 = 0, 12, guinganN Mod 12)
        yearDigi = Digi(guinganN Mod 12)

    End Sub

    ''' <summary>
    ''' Sets monthDigiNum, monthDigi and monthTengun from the month's 節 entry and a five-year cycle
    ''' j. It leaves monthTengunNum untouched.
    ''' </summary>
    Private Sub month_method_1()
        Dim yearJieqiDay, yearJieqiMonth, yearJieqiHour, yearJieqiMin, yearJieqiSec As String
        Dim jieqiYear, jieqiMonth As Int16
        Dim jieN, yueguanggi_N As Integer
        Dim hourday As Int16
        Dim j As Integer
        ' For 2024, j = (2024 - 1911 + 4) Mod 5 = 2.
        j = (Integer.Parse(ComboBoxY1.Text) - 1911 + 4) Mod 5
        Try
            hourday = IIf(Int16.Parse(ComboBoxH1.Text) >= 23, Int16.Parse(ComboBoxD1.Text) + 1, Int16.Parse(ComboBoxD1.Text))
        Catch ex As Exception
        End Try

        Dim currentTime, liChunTime, jieqiTime As Date
        currentTime = Date.Parse(ComboBoxM1.Text & "/" & ComboBoxD1.Text & "/" & ComboBoxY1.Text & " " & ComboBoxH1.Text & ":" & ComboBoxMin1.Text & ":" & ComboBoxS1.Text, System.Globalization.CultureInfo.InvariantCulture)
        liChunTime = Date.Parse(jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(0, 2) & "/" & jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(2, 2) & "/" & ComboBoxY1.Text & " " & jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(4, 2) & ":" & jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(6, 2) & ":" & jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(8, 2), System.Globalization.CultureInfo.InvariantCulture)
        If Date.Compare(currentTime, liChunTime) > 0 Then
            jieqiYear = Int16.Parse(ComboBoxY1.Text) - 1900
            jieqiMonth = (Int16.Parse(ComboBoxM1.Text) - 1) * 2 - 1
        Else
            jieqiYear = Int16.Parse(ComboBoxY1.Text) - 1900 - 1
            jieqiMonth = ((24 + Int16.Parse(ComboBoxM1.Text) - 1) * 2 - 1) Mod 24
        End If
        yearJieqiMonth = jieQi(jieqiYear, jieqiMonth).Substring(0, 2)
        yearJieqiDay = jieQi(jieqiYear, jieqiMonth).Substring(2, 2)
        yearJieqiHour = jieQi(jieqiYear, jieqiMonth).Substring(4, 2)
        yearJieqiMin = jieQi(jieqiYear, jieqiMonth).Substring(6, 2)
        yearJieqiSec = jieQi(jieqiYear, jieqiMonth).Substring(8, 2)

        jieqiTime = Date.Parse(yearJieqiMonth & "/" & yearJieqiDay & "/" & ComboBoxY1.Text & " " & yearJieqiHour & ":" & yearJieqiMin & ":" & yearJieqiSec, System.Globalization.CultureInfo.InvariantCulture)

        ' jieN counts months from 寅. After this month's 節 it is month - 1 and before it month - 2,
        ' so January before its 節 gives -1.
        If (Date.Compare(currentTime, jieqiTime) > 0) Then
            jieN = Integer.Parse(ComboBoxM1.Text) - 1
        Else
            jieN = Integer.Parse(ComboBoxM1.Text) - 2
        End If
        Select Case jieN + 1
            Case 0
                monthDigiNum = 11
                monthDigi = "子"
            Case 1
                monthDigiNum = 12
                monthDigi = "丑"
            Case 2
                monthDigiNum = 1
                monthDigi = "寅"
            Case 3
                monthDigiNum = 2
                monthDigi = "卯"
            Case 4
                monthDigiNum = 3
                monthDigi = "辰"
            Case 5
                monthDigiNum = 4
                monthDigi = "巳"
            Case 6
                monthDigiNum = 5
                monthDigi = "午"
            Case 7
                monthDigiNum = 6
                monthDigi = "未"
            Case 8
                monthDigiNum = 7
                monthDigi = "申"
            Case 9
                monthDigiNum = 8
                monthDigi = "酉"
            Case 10
                monthDigiNum = 9
                monthDigi = "戌"
            Case 11
                monthDigiNum = 10
                monthDigi = "亥"
            Case 12
                monthDigiNum = 11
                monthDigi = "子"
            Case 13
                monthDigiNum = 12
                monthDigi = "丑"

        End Select

        ' For March 2024 after its 節, (2 * 2 - 1 + 2) Mod 10 = 5, and Case 7 gives 丁, matching the
        ' branch 卯 above. Cases 0 and 1 take the negative remainders Mod gives when j is 0 and
        ' jieN is -1 or 0.
        yueguanggi_N = (j * 2 - 1 + jieN) Mod 10
        Select Case yueguanggi_N + 2
            Case 0
                monthTengun = "庚"
            Case 1
                monthTengun = "辛"
            Case 2
                monthTengun = "壬"
            Case 3
                monthTengun = "癸"
            Case 4
                monthTengun = "甲"
            Case 5
                monthTengun = "乙"
            Case 6
                monthTengun = "丙"
            Case 7
                monthTengun = "丁"
            Case 8
                monthTengun = "戊"
            Case 9
                monthTengun = "己"
            Case 10
                monthTengun = "庚"
            Case 11
                monthTengun = "辛"
        End Select


    End Sub

    ''' <summary>
    ''' Works out the month fields from the month number and from whether the moment is past the
    ''' month's 節. Unlike the year pillar, it uses the calendar year from ComboBoxY1 throughout.
    ''' </summary>
    Private Sub month_method_2()
        Dim yearJieqiDay, yearJieqiMonth, yearJieqiHour, yearJieqiMin, yearJieqiSec As String
        Dim jieqiYear, jieqiMonth As Int16
        Dim tenganyear, digiyear, jieN As Int16
        Dim hourday As Int16
        Dim k As Int16
        ' k is always a multiple of 12 below 60, so digiyear is always 12 and tenganyear is always
        ' 2, 4, 6, 8 or 10. For 2024, 10155941 * 12 Mod 60 = 12, which gives tenganyear 2.
        k = (10153917 + Integer.Parse(ComboBoxY1.Text)) * 12 Mod 60
        tenganyear = IIf(k Mod 10 = 0, 10, k Mod 10)
        digiyear = IIf(k Mod 12 = 0, 12, k Mod 12)
        Try
            hourday = IIf(Int16.Parse(ComboBoxH1.Text) >= 23, Int16.Parse(ComboBoxD1.Text) + 1, Int16.Parse(ComboBoxD1.Text))
        Catch ex As Exception
        End Try

        Dim currentTime, liChunTime, jieqiTime As Date
        currentTime = Date.Parse(ComboBoxM1.Text & "/" & ComboBoxD1.Text & "/" & ComboBoxY1.Text & " " & ComboBoxH1.Text & ":" & ComboBoxMin1.Text & ":" & ComboBoxS1.Text, System.Globalization.CultureInfo.InvariantCulture)
        liChunTime = Date.Parse(jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(0, 2) & "/" & jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(2, 2) & "/" & ComboBoxY1.Text & " " & jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(4, 2) & ":" & jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(6, 2) & ":" & jieQi(Int16.Parse(ComboBoxY1.Text) - 1900, 1).Substring(8, 2), System.Globalization.CultureInfo.InvariantCulture)
        If Date.Compare(currentTime, liChunTime) > 0 Then
            jieqiYear = Int16.Parse(ComboBoxY1.Text) - 1900
            ' After 立春, the month's 節 sits at index (month - 1) * 2 - 1: 1 for February, 3 for
            ' March and 21 for December.
            jieqiMonth = (Int16.Parse(ComboBoxM1.Text) - 1) * 2 - 1
        Else
            jieqiYear = Int16.Parse(ComboBoxY1.Text) - 1900 - IIf(Int16.Parse(ComboBoxM1.Text) = 1, 1, 0)
            ' Before the year's change, January uses the previous year's row, where it wraps to
            ' index 23, this January's 小寒. February uses this year's 立春 at index 1.
            jieqiMonth = ((24 + Int16.Parse(ComboBoxM1.Text) - 1) * 2 - 1) Mod 24
        End If
        yearJieqiMonth = jieQi(jieqiYear, jieqiMonth).Substring(0, 2)
        yearJieqiDay = jieQi(jieqiYear, jieqiMonth).Substring(2, 2)
        yearJieqiHour = jieQi(jieqiYear, jieqiMonth).Substring(4, 2)
        yearJieqiMin = jieQi(jieqiYear, jieqiMonth).Substring(6, 2)
        yearJieqiSec = jieQi(jieqiYear, jieqiMonth).Substring(8, 2)


        ' The row's month and day are joined with the year from ComboBoxY1, so the previous year's
        ' index 23 becomes a January date in the chosen year.
        jieqiTime = Date.Parse(yearJieqiMonth & "/" & yearJieqiDay & "/" & ComboBoxY1.Text & " " & yearJieqiHour & ":" & yearJieqiMin & ":" & yearJieqiSec, System.Globalization.CultureInfo.InvariantCulture)

        ' Because digiyear is 12, this reduces to (month + 1) Mod 12 after the 節 and to month Mod
        ' 12 before it. For example, March 2024 after its 節 gives (24 - 8) Mod 12 = 4, which is 卯.
        If (Date.Compare(currentTime, jieqiTime) > 0) Then
            jieN = (12 + digiyear - (11 - Int16.Parse(ComboBoxM1.Text))) Mod 12

        Else
            jieN = (12 + digiyear - 1 - (11 - Int16.Parse(ComboBoxM1.Text))) Mod 12

        End If

        monthDigiNum = IIf(jieN Mod 12 = 0, 12, jieN Mod 12)
        monthDigi = Digi(jieN Mod 12)
        If (Date.Compare(currentTime, jieqiTime) > 0) Then
            ' For March 2024 after its 節, (10 + 2 - 8) Mod 10 = 4 gives 丁, so the pillar is 丁卯. On
            ' 1 January 2024, before 小寒, both steps give 1, which is 甲子. For months 1 to 12 the
            ' operands stay above 0, so Mod never sees a negative value.
            jieN = (10 + tenganyear - (11 - Int16.Parse(ComboBoxM1.Text))) Mod 10
        Else
            jieN = (10 + tenganyear - 1 - (11 - Int16.Parse(ComboBoxM1.Text))) Mod 10
        End If

        monthTengunNum = IIf(jieN Mod 10 = 0, 10, jieN Mod 10)
        monthTengun = Tengun(jieN Mod 10)

    End Sub

    ''' <summary>
    ''' Builds the day's number in the 60-day cycle from a March-based year, a per-month offset
    ''' gongjia and the day of the month. January and February count as the previous year, and even
    ''' months take 30 off.
    ''' </summary>
    Private Sub daymethod3()

        Dim gongjia, hourday, getday, newyear, extra As Int16

        If Int16.Parse(ComboBoxM1.Text) >= 3 Then
            newyear = Int16.Parse(ComboBoxY1.Text)
        Else
            newyear = Int16.Parse(ComboBoxY1.Text) - 1
        End If
        If Int16.Parse(ComboBoxM1.Text) Mod 2 = 0 Then
            extra = 30
        Else
            extra = 0
        End If
        Select Case Int16.Parse(ComboBoxM1.Text) - 1
            Case 0
                gongjia = 1 + 5
            Case 1
                gongjia = 2 + 5
            Case 2
                gongjia = 3 - 3
            Case 3
                gongjia = 4 - 3
            Case 4
                gongjia = 4 - 3
            Case 5
                gongjia = 5 - 3
            Case 6
                gongjia = 5 - 3
            Case 7
                gongjia = 6 - 3
            Case 8
                gongjia = 7 - 3
            Case 9
                gongjia = 7 - 3
            Case 10
                gongjia = 8 - 3
            Case 11
                gongjia = 8 - 3
        End Select
        Try
            ' From 23:00 the day number goes up by one, so the 子 hour belongs to the next day; if
            ' parsing fails, hourday stays 0. Because the sum is linear in the day, 31 January at
            ' 23:00 gives the same value as 1 February.
            hourday = IIf(Int16.Parse(ComboBoxH1.Text) >= 23, Int16.Parse(ComboBoxD1.Text) + 1, Int16.Parse(ComboBoxD1.Text))
        Catch ex As Exception

        End Try

        ' For example 2024-01-01: (15 + 30 + 6 + 1 + 9) Mod 60 = 1, which is 甲子. 2024-02-01 gives
        ' 32, which is 乙未. The added 60 keeps the sum above 0 after the 30 is taken off, since
        ' Mod keeps the sign.
        getday = ((((newyear - 1900) * 5) Mod 60) + ((newyear - 1900) \ 4) + gongjia + hourday + 9 + 60 - extra) Mod 60
        ' As a worked case, 10 March 2024 at 23:00 uses day 11 and gives (20 + 31 + 0 + 11 + 9 +
        ' 60) Mod 60 = 11, which is 甲 and 戌.
        dayTengunNum = IIf(getday Mod 10 = 0, 10, getday Mod 10)
        dayTengun = Tengun(getday Mod 10)
        dayDigiNum = IIf(getday Mod 12 = 0, 12, getday Mod 12)
        dayDigi = Digi(getday Mod 12)

    End Sub

    ''' <summary>
    ''' Maps a stem remainder from 0 to 9 to its character, with 0 standing for 癸. Any other value,
    ''' including a negative remainder, leaves result unset and returns Nothing.
    ''' </summary>
    Private Function Tengun(ByRef base) As Object
        Dim result As String
        Select Case base

            Case 1
                result = "甲"
            Case 2
                result = "乙"
            Case 3
                result = "丙"
            Case 4
                result = "丁"
            Case 5
                result = "戊"
            Case 6
                result = "己"
            Case 7
                result = "庚"
            Case 8
                result = "辛"
            Case 9
                result = "壬"
            Case 0
                result = "癸"
        End Select

        Return result
    End Function

    ''' <summary>
    ''' Uses the same scheme for the twelve branches: 1 is 子 through 11 for 戌, and 0 is 亥. Values
    ''' outside 0 to 11 return Nothing.
    ''' </summary>
    Private Function Digi(ByRef base) As Object
        Dim result As String
        Select Case base

            Case 1
                result = "子"
            Case 2
                result = "丑"
            Case 3
                result = "寅"
            Case 4
                result = "卯"
            Case 5
                result = "辰"
            Case 6
                result = "巳"
            Case 7
                result = "午"
            Case 8
                result = "未"
            Case 9
                result = "申"
            Case 10
                result = "酉"
            Case 11
                result = "戌"
            Case 0
                result = "亥"
        End Select

        Return result
    End Function

    ''' <summary>
    ''' Always writes the main point for the time pillar and the day stem. Only when that lookup is
    ''' an empty string does it try the partner day, and then falls back to the time_gi_2_Ziwu
    ''' result.
    ''' </summary>
    Private Sub Sub_ziwuliuzhu_shiufon_najia()

        Dim k As Int16
        TextBoxNajiaShiufon.Text = ""
        TextBoxNajiaShiufon.Text &= "主穴：【" & day_gun_ZiwuShiufonNajia(timeTengunNum, timeDigiNum, dayTengunNum) & "】：" & day_gun_ZiwuShiufonNajiaRemark(timeTengunNum, timeDigiNum, dayTengunNum) & vbCrLf
        ' k is the day stem five places away, so 3 gives 8, 6 gives 1 and 5 gives 10.
        k = IIf(dayTengunNum + 5 > 10, dayTengunNum - 5, dayTengunNum + 5)
        If (day_gun_ZiwuShiufonNajia(timeTengunNum, timeDigiNum, dayTengunNum) = "") Then
            If (IsDBNull(day_gun_ZiwuShiufonNajia(timeTengunNum, timeDigiNum, k)) Or day_gun_ZiwuShiufonNajia(timeTengunNum, timeDigiNum, k) = "") Then
                TextBoxNajiaShiufon.Text &= "代替穴：夫妻日也閉穴：再用納子法：" & time_gi_2_Ziwu(timeDigiNum) & vbCrLf
            Else
                TextBoxNajiaShiufon.Text &= "代替穴：五門十變相合夫妻日：【" & day_gun_ZiwuShiufonNajia(timeTengunNum, timeDigiNum, k) & "】：" & day_gun_ZiwuShiufonNajiaRemark(timeTengunNum, timeDigiNum, k)

            End If
        End If
    End Sub

    ''' <summary>
    ''' This must run before Sub_ziwuliuzhu_time_gi_2, because this one replaces TextBoxNagi's text
    ''' and the other appends to it; reversing them would lose method 1's line.
    ''' </summary>
    Private Sub Sub_ziwuliuzhu_time_gi_1()
        TextBoxNagi.Text = ""

        TextBoxNagi.Text = "方法1：" & time_gi_1_Ziwu(timeDigiNum) & vbCrLf
    End Sub

    Private Sub Sub_ziwuliuzhu_time_gi_2()

        TextBoxNagi.Text &= "方法2：" & time_gi_2_Ziwu(timeDigiNum)

    End Sub

    Private Sub ziwuliuzhu_shiuchinfon()

    End Sub

    ''' <summary>
    ''' The divisor is 9 for odd day stems and 6 for even ones. The four lookup numbers are summed,
    ''' and a remainder of 0 becomes the divisor, so GunNajia runs 1 to 9 or 1 to 6. For example, a
    ''' sum of 27 on an odd day gives 9, and 20 on an even day gives 2.
    ''' </summary>
    Private Sub Sub_LingguiBafa()
        Dim bafatensou, GunNajia As Int16
        bafatensou = IIf(dayTengunNum Mod 2 = 0, 6, 9)
        GunNajia = IIf((day_gun_LingguiBafa(dayTengunNum) + day_gi_LingguiBafa(dayDigiNum) + time_gun_LingguiBafa(timeTengunNum) + time_gi_LingguiBafa(timeDigiNum)) Mod bafatensou = 0, bafatensou, (day_gun_LingguiBafa(dayTengunNum) + day_gi_LingguiBafa(dayDigiNum) + time_gun_LingguiBafa(timeTengunNum) + time_gi_LingguiBafa(timeDigiNum)) Mod bafatensou)
        TextBoxLingguiBafa.Text = ""
        TextBoxLingguiBafa.Text = "靈龜八法之主穴：【" & jiogon_8point_LingguiBafa(GunNajia) & "】(男左女右)" & vbCrLf
        TextBoxLingguiBafa.Text &= "對側八法交會穴：【" & bafagiouhey_LingguiBafa(GunNajia) & "】"

    End Sub

    ''' <summary>
    ''' Depends only on the hour stem number, so the result changes with each two-hour branch and
    ''' ignores the day.
    ''' </summary>
    Private Sub Sub_FeiTonBafa()
        TextBoxFeiTonBafa.Text = ""
        TextBoxFeiTonBafa.Text = "飛騰八法之主穴：【" & jiogon_8point_FeiTonBafa(timeTengunNum) & "】(男左女右)" & vbCrLf
        TextBoxFeiTonBafa.Text &= "對側八法交會穴：【" & bafagiouhey_FeiTonBafa(timeTengunNum) & "】"
    End Sub

End Class
