' Works out which column of the FiveShuPoints table applies to a chosen moment and shows the
' result. OneDayfourTime uses the hour in day mode, or the full date against four boundary dates
' from jieQi in year mode, reads column 1, 2, 3, 5 or 6 on the row given by ComboBox14, and writes
' the text to TextBoxFourTime. Time_Combobox fills the date and time combo boxes. Month and year
' changes rebuild the day list and call fourbar, as day and hour changes do; radio clicks and
' ComboBox14 changes rerun OneDayfourTime.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Whichever radio button is checked picks the branch; if neither is, strFourTime stays Nothing
    ''' and the text box ends up empty. The row is ComboBox14.SelectedIndex + 1, so with no
    ''' selection (-1) row 0 is read.
    ''' </summary>
    Private Sub OneDayfourTime()
        Dim lDate As System.DateTime
        Dim LiChun As System.DateTime, LiXia As System.DateTime, LiQiu As System.DateTime, LiDong As System.DateTime
        Dim LiChunQian As System.DateTime, LiXiaQian As System.DateTime, LiQiuQian As System.DateTime, LiDongQian As System.DateTime
        Dim strFourTime As String
        '进一步细分四时对穴的影响
        If Me.RadioButtonOnedayFourtimes.Checked = True Then
            ' Hours come in pairs. 3 to 6 give column 2, 9 to 12 give column 3, 15 to 18 give
            ' column 6, and 21 to 23 and 0 give column 1. The pairs 1-2, 7-8, 13-14 and 19-20 give
            ' column 5. For example, hour 14 falls in Case 13, 14 and reads column 5.
            Select Case CInt(Me.ComboBoxH1.Text)
                Case 1, 2
                    strFourTime = "丑辰未戌時，屬土，季節屬長夏，靈樞：『音主長夏，長夏刺經』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 5) + "穴"
                Case 3, 4
                    strFourTime = "寅卯時屬木，靈樞：『色主春，春刺滎』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 2) + "穴"
                Case 5, 6
                    strFourTime = "寅卯時屬木，靈樞：『色主春，春刺滎』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 2) + "穴"
                Case 7, 8
                    strFourTime = "丑辰未戌時，屬土，季節屬長夏，靈樞：『音主長夏，長夏刺經』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 5) + "穴"
                Case 9, 10
                    strFourTime = "巳午時屬火，靈樞：『時主夏，夏刺輸』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 3) + "穴"
                Case 11, 12
                    strFourTime = "巳午時屬火，靈樞：『時主夏，夏刺輸』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 3) + "穴"
                Case 13, 14
                    strFourTime = "丑辰未戌時，屬土，季節屬長夏，靈樞：『音主長夏，長夏刺經』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 5) + "穴"
                Case 15, 16
                    strFourTime = "申酉時屬金，靈樞：『味主秋，秋刺合』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 6) + "穴"
                Case 17, 18
                    strFourTime = "申酉時屬金，靈樞：『味主秋，秋刺合』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 6) + "穴"
                Case 19, 20
                    strFourTime = "丑辰未戌時，屬土，季節屬長夏，靈樞：『音主長夏，長夏刺經』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 5) + "穴"
                Case 21, 22
                    strFourTime = "亥子時屬水，靈樞：『藏主冬，冬刺井』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 1) + "穴"
                Case 0, 23
                    strFourTime = "亥子時屬水，靈樞：『藏主冬，冬刺井』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 1) + "穴"
            End Select
        ElseIf Me.RadioButtonOneyearFourQuarter.Checked = True Then
            '计算理论二十四节气的起始点
            ' This string is month-first, so DateTime.Parse reads it with the invariant culture,
            ' whatever the user's regional setting.
            lDate = System.DateTime.Parse(Me.ComboBoxM1.Text & "/" & Me.ComboBoxD1.Text & "/" & Me.ComboBoxY1.Text & " " & Me.ComboBoxH1.Text & ":" & Me.ComboBoxMin1.Text & ":" & Me.ComboBoxS1.Text, System.Globalization.CultureInfo.InvariantCulture)

            ' Each jieQi entry is read at row year minus 1900, so 1901 gives row 1. Its first ten
            ' characters are cut into two-digit month, day, hour, minute and second, then joined
            ' with the combo's year in the same month-first form as lDate. Columns 1, 7, 13 and 19
            ' give LiChun, LiXia, LiQiu and LiDong.
            LiChun = DateTime.Parse(Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 1).Substring(0, 2) & "/" & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 1).Substring(2, 2) & "/" & Me.ComboBoxY1.Text & " " & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 1).Substring(4, 2) & ":" & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 1).Substring(6, 2) & ":" & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 1).Substring(8, 2), System.Globalization.CultureInfo.InvariantCulture)
            LiXia = DateTime.Parse(Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 7).Substring(0, 2) & "/" & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 7).Substring(2, 2) & "/" & Me.ComboBoxY1.Text & " " & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 7).Substring(4, 2) & ":" & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 7).Substring(6, 2) & ":" & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 7).Substring(8, 2), System.Globalization.CultureInfo.InvariantCulture)
            LiQiu = DateTime.Parse(Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 13).Substring(0, 2) & "/" & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 13).Substring(2, 2) & "/" & Me.ComboBoxY1.Text & " " & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 13).Substring(4, 2) & ":" & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 13).Substring(6, 2) & ":" & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 13).Substring(8, 2), System.Globalization.CultureInfo.InvariantCulture)
            LiDong = DateTime.Parse(Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 19).Substring(0, 2) & "/" & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 19).Substring(2, 2) & "/" & Me.ComboBoxY1.Text & " " & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 19).Substring(4, 2) & ":" & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 19).Substring(6, 2) & ":" & Me.jieQi(CShort(Me.ComboBoxY1.Text) - 1900, 19).Substring(8, 2), System.Globalization.CultureInfo.InvariantCulture)
            ' The Qian dates are LiChun to LiDong moved 18 days earlier. The 18 days before each
            ' season start count as long summer.
            LiChunQian = LiChun.AddDays(-18)
            LiXiaQian = LiXia.AddDays(-18)
            LiQiuQian = LiQiu.AddDays(-18)
            LiDongQian = LiDong.AddDays(-18)
            ' The branches walk the year in order. Before LiChunQian gives column 1, and each
            ' 18-day window before a boundary gives column 5. LiChun to LiXiaQian gives column 2,
            ' LiXia to LiQiuQian gives column 3, LiQiu to LiDongQian gives column 6, and after
            ' LiDong gives column 1 again. For example, if LiXia parsed to May 5 10:00:00,
            ' LiXiaQian is April 17 10:00:00, and April 20 lands in the column 5 branch.
            If lDate < LiChunQian Then
                strFourTime = "立冬之後，季節屬冬季，靈樞：『藏主冬，冬刺井』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 1) + "穴"
            ElseIf lDate > LiChunQian And lDate < LiChun Then
                strFourTime = "立春前18天，季節屬長夏，靈樞：『音主長夏，長夏刺經』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 5) + "穴"
            ElseIf lDate > LiChun And lDate < LiXiaQian Then
                strFourTime = "立春之後，季節屬春季，靈樞：『色主春，春刺滎』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 2) + "穴"
            ElseIf lDate > LiXiaQian And lDate < LiXia Then
                strFourTime = "立夏前18天，季節屬長夏，靈樞：『音主長夏，長夏刺經』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 5) + "穴"
            ElseIf lDate > LiXia And lDate < LiQiuQian Then
                strFourTime = "立夏之後，季節屬夏季，靈樞：『時主夏，夏刺輸』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 3) + "穴"
            ElseIf lDate > LiQiuQian And lDate < LiQiu Then
                strFourTime = "立秋前18天，季節屬長夏，靈樞：『音主長夏，長夏刺經』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 5) + "穴"
            ElseIf lDate > LiQiu And lDate < LiDongQian Then
                strFourTime = "立秋之後，季節屬秋季，靈樞：『味主秋，秋刺合』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 6) + "穴"
            ElseIf lDate > LiDongQian And lDate < LiDong Then
                strFourTime = "立冬前18天，季節屬長夏，靈樞：『音主長夏，長夏刺經』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 5) + "穴"
            ElseIf lDate > LiDong Then
                strFourTime = "立冬之後，季節屬冬季，靈樞：『藏主冬，冬刺井』：故刺" + Me.FiveShuPoints(Me.ComboBox14.SelectedIndex + 1, 1) + "穴"
            End If

        End If
        '在文本框中显示结果
        Me.TextBoxFourTime.Clear()
        Me.TextBoxFourTime.Text = ""
        Me.TextBoxFourTime.Text += strFourTime
    End Sub

    ''' <summary>
    ''' Both radio buttons rerun OneDayfourTime on click, so switching mode refreshes the text at
    ''' once.
    ''' </summary>
    Private Sub RadioButtonOnedayFourtimes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonOnedayFourtimes.Click
        Me.OneDayfourTime()
    End Sub

    Private Sub RadioButtonOneyearFourQuarter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonOneyearFourQuarter.Click
        Me.OneDayfourTime()
    End Sub

    ''' <summary>
    ''' Sets each date and time combo box to the current moment and fills its item range. Years run
    ''' from 1901 to 2070, months from 1 to 12, hours from 0 to 23, and minutes and seconds from 0
    ''' to 59. The day list is built after the month and year, because its length is read from their
    ''' text.
    ''' </summary>
    Private Sub Time_Combobox()
        Dim i, monthIndex As Short, nMax As Short
        Me.ComboBoxY1.Items.Clear()
        Me.ComboBoxY1.Text = Date.Now.Year.ToString
        For i = 1901 To 2070 : Me.ComboBoxY1.Items.Add(i) : Next i

        Me.ComboBoxM1.Items.Clear()
        Me.ComboBoxM1.Text = Date.Now.Month.ToString
        For i = 1 To 12 : Me.ComboBoxM1.Items.Add(i) : Next i

        Me.ComboBoxD1.Items.Clear()
        Me.ComboBoxD1.Text = Date.Now.Day.ToString

        ' monthIndex counts months from 0. 6 and 7 (July and August) both have 31 days.
        monthIndex = CShort(Me.ComboBoxM1.Text) - 1
        Select Case monthIndex
            Case 0, 2, 4, 6, 7, 9, 11
                nMax = 31
            Case 3, 5, 8, 10
                nMax = 30
            Case 1
                ' And binds tighter than Or, so this is the Gregorian rule: a year divisible by
                ' 400, or by 4 but not by 100. For example, 2000 gives 29, 1900 gives 28 and 2024
                ' gives 29.
                If CInt(Me.ComboBoxY1.Text) Mod 400 = 0 Or CInt(Me.ComboBoxY1.Text) Mod 4 = 0 And CInt(Me.ComboBoxY1.Text) Mod 100 <> 0 Then
                    nMax = 29
                ElseIf CInt(Me.ComboBoxY1.Text) Mod 400 <> 0 Or CInt(Me.ComboBoxY1.Text) Mod 4 <> 0 Or CInt(Me.ComboBoxY1.Text) Mod 100 = 0 Then
                    nMax = 28
                End If
        End Select
        For i = 1 To nMax
            Me.ComboBoxD1.Items.Add(i)
        Next i
        Me.ComboBoxH1.Items.Clear()
        Me.ComboBoxH1.Text = Date.Now.Hour.ToString
        For i = 0 To 23 : Me.ComboBoxH1.Items.Add(i) : Next i

        Me.ComboBoxMin1.Items.Clear()
        Me.ComboBoxMin1.Text = Date.Now.Minute.ToString
        For i = 0 To 59 : Me.ComboBoxMin1.Items.Add(i) : Next i

        Me.ComboBoxS1.Items.Clear()
        Me.ComboBoxS1.Text = Date.Now.Second.ToString
        For i = 0 To 59 : Me.ComboBoxS1.Items.Add(i) : Next i
    End Sub

    ''' <summary>
    ''' Rebuilds the day list for the new month's length, taking February's count from the year in
    ''' ComboBoxY1, then calls fourbar.
    ''' </summary>
    Private Sub ComboBoxM1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxM1.SelectedIndexChanged
        Dim monthIndex, i As Short, nMax As Short
        monthIndex = CShort(Me.ComboBoxM1.Text) - 1
        Select Case monthIndex
            Case 0, 2, 4, 6, 7, 9, 11
                nMax = 31
            Case 3, 5, 8, 10
                nMax = 30
            Case 1
                If CInt(Me.ComboBoxY1.Text) Mod 400 = 0 Or CInt(Me.ComboBoxY1.Text) Mod 4 = 0 And CInt(Me.ComboBoxY1.Text) Mod 100 <> 0 Then
                    nMax = 29
                ElseIf CInt(Me.ComboBoxY1.Text) Mod 400 <> 0 Or CInt(Me.ComboBoxY1.Text) Mod 4 <> 0 Or CInt(Me.ComboBoxY1.Text) Mod 100 = 0 Then
                    nMax = 28
                End If
        End Select
        Me.ComboBoxD1.Items.Clear()
        For i = 1 To nMax : Me.ComboBoxD1.Items.Add(i) : Next i
        ' A day past the new month's end is pulled back to the last item. For example, moving from
        ' March 31 to April gives nMax 30 and SelectedIndex 29, which is day 30. Setting
        ' SelectedIndex raises ComboBoxD1.SelectedIndexChanged, which calls fourbar as well.
        If CShort(Me.ComboBoxD1.Text) > nMax Then Me.ComboBoxD1.SelectedIndex = nMax - 1
        Call Me.fourbar()
    End Sub

    ''' <summary>
    ''' Only February's length depends on the year, so the day list is rebuilt only when the month
    ''' is 2. fourbar runs in every case.
    ''' </summary>
    Private Sub ComboBoxY1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxY1.SelectedIndexChanged
        Dim nMax, i As Short
        If CInt(Me.ComboBoxM1.Text) = 2 Then
            If CInt(Me.ComboBoxY1.Text) Mod 400 = 0 Or CInt(Me.ComboBoxY1.Text) Mod 4 = 0 And CInt(Me.ComboBoxY1.Text) Mod 100 <> 0 Then
                nMax = 29
            ElseIf CInt(Me.ComboBoxY1.Text) Mod 400 <> 0 Or CInt(Me.ComboBoxY1.Text) Mod 4 <> 0 Or CInt(Me.ComboBoxY1.Text) Mod 100 = 0 Then
                nMax = 28
            End If
            Me.ComboBoxD1.Items.Clear()
            For i = 1 To nMax : Me.ComboBoxD1.Items.Add(i) : Next i
            If CShort(Me.ComboBoxD1.Text) > nMax Then Me.ComboBoxD1.SelectedIndex = nMax - 1
        End If
        Call Me.fourbar()
    End Sub

    ''' <summary>
    ''' Day and hour changes go to fourbar, not to OneDayfourTime.
    ''' </summary>
    Private Sub ComboBoxD1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxD1.SelectedIndexChanged
        Call Me.fourbar()
    End Sub

    Private Sub ComboBoxH1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxH1.SelectedIndexChanged
        Call Me.fourbar()
    End Sub

    ''' <summary>
    ''' A new ComboBox14 selection changes the FiveShuPoints row, so the text is rebuilt with the
    ''' same mode and time.
    ''' </summary>
    Private Sub ComboBox14_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox14.SelectedIndexChanged
        Me.OneDayfourTime()
    End Sub
End Class
