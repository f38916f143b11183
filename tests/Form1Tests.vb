Imports Xunit

''' <summary>
''' Works the real window as a user does: manual mode, then the date combos, then reads the boxes.
''' Expected values are worked out from the tables, as in the jobs list.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Shows a new Form1 in manual mode and picks year, month, day and hour. The minute and second
    ''' combos have no handler, so their Text is set before the hour is picked.
    ''' </summary>
    Private Shared Function Pick(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer, ByVal h As Integer, Optional ByVal min As Integer = 0, Optional ByVal s As Integer = 0) As Form1
        Dim f As New Form1
        f.Show()
        ' Manual mode is chosen before any pick because live mode sets the combos back to now and
        ' runs the timer, as LiveModeReturnsToNowAndStartsTimer shows.
        f.RadioButton2.PerformClick()
        ' Index 0 of the year list is taken to be 1901, so 2024 becomes index 123 and 1901 becomes
        ' index 0.
        f.ComboBoxY1.SelectedIndex = y - 1901
        f.ComboBoxM1.SelectedIndex = m - 1
        ' The day is picked after the month because a month change rebuilds the day list, as
        ' DayListFollowsMonthAndMovesPastEndToLastDay shows.
        f.ComboBoxD1.SelectedIndex = d - 1
        f.ComboBoxMin1.Text = min.ToString
        f.ComboBoxS1.Text = s.ToString
        ' The hour index equals the clock hour, 0 to 23, and it is set last so the boxes are
        ' filled from all of the values above.
        f.ComboBoxH1.SelectedIndex = h
        Return f
    End Function

    ''' <summary>
    ''' Joins the year, month, day and hour boxes with single spaces, so one assertion checks all
    ''' four pillars in the order the expected strings use.
    ''' </summary>
    Private Shared Function Pillars(ByVal f As Form1) As String
        Return f.TextBoxY2.Text & " " & f.TextBoxM2.Text & " " & f.TextBoxD2.Text & " " & f.TextBoxT2.Text
    End Function

    ''' <summary>
    ''' Runs a check under a culture that reads dates day first, as a user's regional setting may.
    ''' </summary>
    Private Shared Sub DayFirst(ByVal check As Action)
        ' The saved culture is put back in Finally, even when an assertion throws, so later tests
        ' on this thread do not run under en-GB.
        Dim saved = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            check()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = saved
        End Try
    End Sub

    '----------------------------------------------------------------- one test a job

    <Fact>
    Public Sub StartFillsEveryBox()
        ' Using disposes the form when the test ends, pass or fail.
        Using f As New Form1
            f.Show()
            Assert.Equal(Date.Now.Year.ToString, f.ComboBoxY1.Text)
            ' Each result box must already hold text right after Show, before any combo is
            ' touched.
            For Each box In {f.TextBoxY2, f.TextBoxM2, f.TextBoxD2, f.TextBoxT2, f.TextBoxNajiaShiufon, f.TextBoxNagi, f.TextBoxLingguiBafa, f.TextBoxFeiTonBafa, f.TextBoxFourTime}
                Assert.NotEqual("", box.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub FourPillarsForChosenDate()
        Using f = Pick(2024, 1, 1, 13)
            Assert.Equal("癸卯 甲子 甲子 辛未", Pillars(f))
        End Using
        ' 5 February is used here because its day and month are both 12 or under, so reading them
        ' in the other order would give a different date and a different result.
        DayFirst(Sub()
                     Using f = Pick(2024, 2, 5, 12)
                         Assert.Equal("甲辰 丙寅 己亥 庚午", Pillars(f))
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub NajiaShowsMainPointOfTheHour()
        Using f = Pick(2024, 1, 1, 13)
            Assert.StartsWith("主穴：【尺澤】：肺經合穴屬水", f.TextBoxNajiaShiufon.Text)
            Assert.DoesNotContain("代替穴", f.TextBoxNajiaShiufon.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NagiShowsBothLinesOfTheHourBranch()
        Using f = Pick(2024, 1, 1, 13)
            Assert.StartsWith("方法1：未時氣血流注小腸經", f.TextBoxNagi.Text)
            Assert.Contains("方法2：未時適應症", f.TextBoxNagi.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LingguiBafaFromDayAndHour()
        Using f = Pick(2024, 1, 1, 13)
            Assert.Contains("之主穴：【照海】", f.TextBoxLingguiBafa.Text)
            Assert.Contains("交會穴：【列缺】", f.TextBoxLingguiBafa.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FeiTonBafaFromHourStem()
        Using f = Pick(2024, 1, 1, 13)
            Assert.Contains("之主穴：【後谿】", f.TextBoxFeiTonBafa.Text)
            Assert.Contains("交會穴：【申脈】", f.TextBoxFeiTonBafa.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OneDayFourTimesFollowsHourAndMeridian()
        Using f = Pick(2024, 1, 1, 13)
            ' After this click, the later hour and ComboBox14 changes rewrite the text with no
            ' second click, so the text follows those combos.
            f.RadioButtonOnedayFourtimes.PerformClick()
            Assert.StartsWith("丑辰未戌時", f.TextBoxFourTime.Text)
            Assert.EndsWith("故刺陽輔穴", f.TextBoxFourTime.Text)
            ' Hour index 0 moves the hour from 13 to 0, and the point in the last phrase changes
            ' with it.
            f.ComboBoxH1.SelectedIndex = 0
            Assert.EndsWith("故刺足竅陰穴", f.TextBoxFourTime.Text)
            f.ComboBox14.SelectedIndex = 2
            Assert.EndsWith("故刺少商穴", f.TextBoxFourTime.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OneYearFourQuartersFollowsSeason()
        ' 5 February 2024 falls after the year turn, which YearAndMonthTurnAtLichun places between
        ' hours 15 and 17 on 4 February.
        Using f = Pick(2024, 2, 5, 12)
            f.RadioButtonOneyearFourQuarter.PerformClick()
            Assert.StartsWith("立春之後", f.TextBoxFourTime.Text)
            Assert.EndsWith("故刺俠谿穴", f.TextBoxFourTime.Text)
        End Using
        DayFirst(Sub()
                     Using f = Pick(2024, 2, 5, 12)
                         f.RadioButtonOneyearFourQuarter.PerformClick()
                         Assert.StartsWith("立春之後", f.TextBoxFourTime.Text)
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub LiveModeReturnsToNowAndStartsTimer()
        ' 2000 is used because it differs from the current year, so the return to now shows in the
        ' year combo.
        Using f = Pick(2000, 6, 1, 12)
            Assert.False(f.Timer1.Enabled)
            f.RadioButton1.PerformClick()
            Assert.Equal(Date.Now.Year.ToString, f.ComboBoxY1.Text)
            Assert.True(f.Timer1.Enabled)
            ' 60000 ms is one minute.
            Assert.Equal(60000, f.Timer1.Interval)
        End Using
    End Sub

    <Fact>
    Public Sub DayListFollowsMonthAndMovesPastEndToLastDay()
        Using f = Pick(2024, 3, 31, 12)
            ' Index 1 is February; 2024 is a leap year, so the list holds 29 days and the chosen
            ' 31 moves to the last day, 29.
            f.ComboBoxM1.SelectedIndex = 1
            Assert.Equal(29, f.ComboBoxD1.Items.Count)
            Assert.Equal("29", f.ComboBoxD1.Text)
            Assert.Equal("甲辰 丙寅 癸亥 戊午", Pillars(f))
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        ' No Using here, since the exit click ends the window that the assertion then checks.
        Dim f = Pick(2024, 1, 1, 13)
        f.RadioButton3.PerformClick()
        Assert.False(f.Visible)
    End Sub

    '----------------------------------------------------------------- the rules the jobs rest on

    <Fact>
    Public Sub YearAndMonthTurnAtLichun()
        Using f = Pick(2024, 2, 4, 15)
            Assert.Equal("癸卯 乙丑 戊戌 庚申", Pillars(f))
            ' Index 17 is 17:00; between 15:00 and 17:00 on 4 February the year and month pillars
            ' both turn.
            f.ComboBoxH1.SelectedIndex = 17
            Assert.Equal("甲辰 丙寅 戊戌 辛酉", Pillars(f))
        End Using
    End Sub

    <Fact>
    Public Sub MonthTurnsAtEachJie()
        Using f = Pick(2024, 1, 5, 12)
            Assert.Equal("甲子", f.TextBoxM2.Text)
            ' Index 6 is 7 January, past the month turn that lies between 5 and 7 January in 2024.
            f.ComboBoxD1.SelectedIndex = 6
            Assert.Equal("乙丑", f.TextBoxM2.Text)
            f.ComboBoxM1.SelectedIndex = 2
            f.ComboBoxD1.SelectedIndex = 4
            ' On 5 March 2024 the month turns between hours 9 and 11, so the same day gives two
            ' month pillars.
            f.ComboBoxH1.SelectedIndex = 9
            Assert.Equal("丙寅", f.TextBoxM2.Text)
            f.ComboBoxH1.SelectedIndex = 11
            Assert.Equal("丁卯", f.TextBoxM2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ElevenAtNightTakesNextDayAndZiHour()
        Using f = Pick(2024, 1, 1, 23)
            ' The day pillar 乙丑 follows the 甲子 that FourPillarsForChosenDate gets for hour 13 of
            ' the same date, so hour 23 counts as the next day.
            Assert.Equal("癸卯 甲子 乙丑 丙子", Pillars(f))
        End Using
    End Sub

    <Fact>
    Public Sub DayPillarOfEarlyYearsStaysInCycle()
        Using f = Pick(1913, 4, 7, 16)
            Assert.Equal("癸丑 丙辰 戊午 庚申", Pillars(f))
        End Using
        ' The optional minute 52 and second 41 are passed here, so the pick is finer than the
        ' hour.
        Using f = Pick(1960, 4, 4, 13, 52, 41)
            Assert.Equal("庚子 己卯 壬戌 丁未", Pillars(f))
        End Using
        ' 1901 is index 0, the first year the list offers.
        Using f = Pick(1901, 2, 1, 10)
            Assert.Equal("庚子 己丑 庚戌 辛巳", Pillars(f))
        End Using
    End Sub

    <Fact>
    Public Sub NajiaFallsBackToPartnerDayThenNagi()
        ' Hour 0 with minute 10 gives no main point, so the text falls back to the partner day.
        Using f = Pick(2024, 1, 1, 0, 10)
            Assert.StartsWith("主穴：【】：沒有開穴", f.TextBoxNajiaShiufon.Text)
            Assert.Contains("代替穴：五門十變相合夫妻日：【陽輔】", f.TextBoxNajiaShiufon.Text)
            ' At hour 11 the partner day is closed too, so the text falls back again, to the
            ' hour-branch method.
            f.ComboBoxH1.SelectedIndex = 11
            Assert.Contains("代替穴：夫妻日也閉穴：再用納子法：午時適應症", f.TextBoxNajiaShiufon.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OneYearFourQuartersLongSummerBeforeLichun()
        Using f = Pick(2024, 1, 17, 12)
            f.RadioButtonOneyearFourQuarter.PerformClick()
            Assert.StartsWith("立冬之後", f.TextBoxFourTime.Text)
            Assert.EndsWith("故刺足竅陰穴", f.TextBoxFourTime.Text)
            ' Index 17 is 18 January; the quarter turns between 17 and 18 January.
            f.ComboBoxD1.SelectedIndex = 17
            Assert.StartsWith("立春前18天", f.TextBoxFourTime.Text)
            Assert.EndsWith("故刺陽輔穴", f.TextBoxFourTime.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FebruaryLengthFollowsLeapYearRule()
        Using f = Pick(2024, 2, 1, 12)
            f.ComboBoxY1.SelectedIndex = 2023 - 1901
            Assert.Equal(28, f.ComboBoxD1.Items.Count)
            ' 2000 is a leap year because it divides by 400, though it also divides by 100, while
            ' 2023 is not a leap year.
            f.ComboBoxY1.SelectedIndex = 2000 - 1901
            Assert.Equal(29, f.ComboBoxD1.Items.Count)
        End Using
    End Sub

End Class
