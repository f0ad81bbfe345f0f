''' <summary>
''' Tests the blocking side of Form1: Timer1 closing a registered foreground window only inside
''' blocked hours, and kinshizikan's choice between the daily window, the weekly day window and a
''' pending clock change. The helper hanni's inclusive start, exclusive finish and midnight wrap are
''' traced through fixed times.
''' </summary>
Public Class MonitorTests
    <Fact>
    Sub AFocusedRegisteredWindowIsClosedInTheBlockedHoursAndLeftAloneOutsideThem()
        Run(Sub()
                Key("Software\garvotro").SetValue("pass", "abc")
                ' A window from one to two hours ahead has not started yet; if it crosses
                ' midnight, hanni's wrap branch still leaves the current time outside it.
                Key("Software\garvotro").SetValue("start", Now.AddHours(1).ToString("HH:mm"))
                Key("Software\garvotro").SetValue("finish", Now.AddHours(2).ToString("HH:mm"))
                Start()
                ' The list is written after Start, because Form1_Load creates the file; Timer1
                ' rereads it on every tick.
                IO.File.WriteAllText(file_path & "touroku.txt", "Tourokusoft" & vbCrLf, Text.Encoding.GetEncoding(932))
                Using other As Process = OtherWindow("Tourokusoft", "テスト")
                    Assert.False(Until(Function() other.HasExited, 3))
                    ' Moving the start one hour back puts the current time inside the window, so
                    ' the registered window must be closed.
                    Key("Software\garvotro").SetValue("start", Now.AddHours(-1).ToString("HH:mm"))
                    Assert.True(Until(Function() other.HasExited))
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub TheDailyWindowRunsFromStartUpToFinishAlsoOverMidnightAndAnUnconfirmedClockChangeBlocksAll()
        Run(Sub()
                Key("Software\garvotro").SetValue("pass", "abc")
                Dim main As Form1 = Start()
                ' With no start or finish stored, no hour is blocked.
                Assert.False(main.kinshizikan(Today.AddHours(12)))
                Key("Software\garvotro").SetValue("start", "09:00")
                Key("Software\garvotro").SetValue("finish", "17:00")
                ' 8.99 hours is 08:59 and 16.99 hours is 16:59, so only 09:00 through 16:59 are
                ' blocked and the finish 17:00 is not.
                Assert.Equal({False, True, True, False}, {main.kinshizikan(Today.AddHours(8.99)), main.kinshizikan(Today.AddHours(9)), main.kinshizikan(Today.AddHours(16.99)), main.kinshizikan(Today.AddHours(17))})
                Key("Software\garvotro").SetValue("start", "21:00")
                Key("Software\garvotro").SetValue("finish", "07:00")
                ' Over midnight, 20:59 and 07:00 are free, while 21:00 and 06:59 are blocked.
                Assert.Equal({False, True, True, False}, {main.kinshizikan(Today.AddHours(20.99)), main.kinshizikan(Today.AddHours(21)), main.kinshizikan(Today.AddHours(6.99)), main.kinshizikan(Today.AddHours(7))})
                Key("Software\garvotro").SetValue("systemtime", "1")
                Assert.True(main.kinshizikan(Today.AddHours(12)))
            End Sub)
    End Sub

    <Fact>
    Sub TheDaysOwnWindowCountsAndTheDailyOneTooOnlyWithMainichi()
        Run(Sub()
                Key("Software\garvotro").SetValue("pass", "abc")
                Key("Software\garvotro").SetValue("start", "20:00")
                Key("Software\garvotro").SetValue("finish", "22:00")
                Key("Software\garvotro\week").SetValue("Msta", "10:00")
                Key("Software\garvotro\week").SetValue("Mfin", "12:00")
                Key("Software\garvotro\week").SetValue("weekab", "1")
                Dim main As Form1 = Start()
                Dim monday As Date = #12/14/2026#
                ' Monday 11:00 falls in the day's window; 21:00 is in the daily window but ignored
                ' without mainichi; Tuesday has no keys of its own.
                Assert.Equal({True, False, False}, {main.kinshizikan(monday.AddHours(11)), main.kinshizikan(monday.AddHours(21)), main.kinshizikan(monday.AddDays(1).AddHours(11))})
                Key("Software\garvotro").SetValue("mainichi", "1")
                Assert.Equal({True, True}, {main.kinshizikan(monday.AddHours(11)), main.kinshizikan(monday.AddHours(21))})
                Key("Software\garvotro\week").SetValue("weekab", "0")
                Key("Software\garvotro").SetValue("mainichi", "0")
                ' With weekly hours off, only the daily 20:00–22:00 window counts.
                Assert.Equal({False, True}, {main.kinshizikan(monday.AddHours(11)), main.kinshizikan(monday.AddHours(21))})
            End Sub)
    End Sub
End Class
