Public Class MonitorTests
    <Fact>
    Sub AFocusedRegisteredWindowIsClosedInTheBlockedHoursAndLeftAloneOutsideThem()
        Run(Sub()
                Dim reg As RegistryKey = Key("Software\garvotro")
                reg.SetValue("pass", "abc")
                reg.SetValue("start", Now.AddHours(1).ToString("HH:mm"))
                reg.SetValue("finish", Now.AddHours(2).ToString("HH:mm"))
                Start()
                IO.File.WriteAllText(file_path & "touroku.txt", "Tourokusoft" & vbCrLf, Text.Encoding.GetEncoding(932))
                Using other As Process = OtherWindow("Tourokusoft", "テスト")
                    Assert.False(Until(Function() other.HasExited, 3))
                    reg.SetValue("start", Now.AddHours(-1).ToString("HH:mm"))
                    Assert.True(Until(Function() other.HasExited))
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub TheDailyWindowRunsFromStartUpToFinishAlsoOverMidnightAndAnUnconfirmedClockChangeBlocksAll()
        Run(Sub()
                Dim reg As RegistryKey = Key("Software\garvotro")
                reg.SetValue("pass", "abc")
                Dim main As Form1 = Start()
                Assert.False(main.kinshizikan(Today.AddHours(12)))
                reg.SetValue("start", "09:00")
                reg.SetValue("finish", "17:00")
                Assert.Equal({False, True, True, False}, {main.kinshizikan(Today.AddHours(8.99)), main.kinshizikan(Today.AddHours(9)), main.kinshizikan(Today.AddHours(16.99)), main.kinshizikan(Today.AddHours(17))})
                reg.SetValue("start", "21:00")
                reg.SetValue("finish", "07:00")
                Assert.Equal({False, True, True, False}, {main.kinshizikan(Today.AddHours(20.99)), main.kinshizikan(Today.AddHours(21)), main.kinshizikan(Today.AddHours(6.99)), main.kinshizikan(Today.AddHours(7))})
                reg.SetValue("systemtime", "1")
                Assert.True(main.kinshizikan(Today.AddHours(12)))
            End Sub)
    End Sub

    <Fact>
    Sub TheDaysOwnWindowCountsAndTheDailyOneTooOnlyWithMainichi()
        Run(Sub()
                Dim reg As RegistryKey = Key("Software\garvotro")
                Dim week As RegistryKey = Key("Software\garvotro\week")
                reg.SetValue("pass", "abc")
                reg.SetValue("start", "20:00")
                reg.SetValue("finish", "22:00")
                week.SetValue("Msta", "10:00")
                week.SetValue("Mfin", "12:00")
                week.SetValue("weekab", "1")
                Dim main As Form1 = Start()
                Dim monday As Date = #12/14/2026#
                Assert.Equal({True, False, False}, {main.kinshizikan(monday.AddHours(11)), main.kinshizikan(monday.AddHours(21)), main.kinshizikan(monday.AddDays(1).AddHours(11))})
                reg.SetValue("mainichi", "1")
                Assert.Equal({True, True}, {main.kinshizikan(monday.AddHours(11)), main.kinshizikan(monday.AddHours(21))})
                week.SetValue("weekab", "0")
                reg.SetValue("mainichi", "0")
                Assert.Equal({False, True}, {main.kinshizikan(monday.AddHours(11)), main.kinshizikan(monday.AddHours(21))})
            End Sub)
    End Sub
End Class
