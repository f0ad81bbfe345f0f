''' <summary>
''' Tests the setup window that a start with no password opens: setting and clearing the password,
''' saving the daily hours, the finish button's requirements, the weekly status label and dragging
''' of borderless forms. PictureBox clicks are raised directly, and results are read from the
''' registry, the forms and the collected messages.
''' </summary>
Public Class SetupTests
    <Fact>
    Sub PasswordIsSetWhenBothEntriesMatchRefusedWhenTheyDifferAndClearedOnTheNextClick()
        Run(Sub()
                Start()
                Dim s As setup = Opened(Of setup)()
                s.TextBox1.Text = "abc"
                s.TextBox2.Text = "abd"
                Raise(s.PictureBox2, "Click")
                ' Entries that differ write no password at all.
                Assert.Null(Key("Software\garvotro").GetValue("pass"))
                Assert.StartsWith("パスワードと確認のため", Messages.Last)
                s.TextBox2.Text = "abc"
                Raise(s.PictureBox2, "Click")
                Assert.Equal("abc", Key("Software\garvotro").GetValue("pass"))
                Assert.True(s.TextBox1.ReadOnly And s.TextBox2.ReadOnly)
                Assert.Equal("パスワードを設定しました", Messages.Last)
                ' A click while the password is locked clears it to an empty value and unlocks
                ' both boxes.
                Raise(s.PictureBox2, "Click")
                Assert.Equal("", Key("Software\garvotro").GetValue("pass"))
                Assert.False(s.TextBox1.ReadOnly Or s.TextBox2.ReadOnly)
                Assert.Equal("", s.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Sub HoursAreSavedAsHHmmAndLockedThenUnlockedOnTheNextClick()
        Run(Sub()
                Start()
                Dim s As setup = Opened(Of setup)()
                s.DateTimePicker1.Value = Today.AddHours(21)
                s.DateTimePicker2.Value = Today.AddHours(7).AddMinutes(5)
                Raise(s.PictureBox3, "Click")
                Assert.Equal("21:00", Key("Software\garvotro").GetValue("start"))
                ' Times are stored as zero-padded HH:mm, so 7:05 becomes "07:05".
                Assert.Equal("07:05", Key("Software\garvotro").GetValue("finish"))
                Assert.Equal("毎日21:00から07:05までウェブブラウザが使えないよう設定されました。", Messages.Last)
                Assert.False(s.DateTimePicker1.Enabled Or s.DateTimePicker2.Enabled)
                ' A second click unlocks the pickers again.
                Raise(s.PictureBox3, "Click")
                Assert.True(s.DateTimePicker1.Enabled And s.DateTimePicker2.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub FinishingNeedsPasswordAndHoursThenStartsMonitoringAndClosesSetupAndDetails()
        Run(Sub()
                Dim main As Form1 = Start()
                Dim s As setup = Opened(Of setup)()
                ' While setup is open, Form1's menu and settings picture are disabled.
                Assert.False(main.ContextMenuStrip1.Enabled Or main.PictureBox2.Enabled)
                Raise(s.PictureBox1, "Click")
                Assert.Equal("パスワードか時間が設定されていません。", Messages.Last)
                Assert.False(s.IsDisposed Or main.Timer1.Enabled)
                s.TextBox1.Text = "abc"
                s.TextBox2.Text = "abc"
                Raise(s.PictureBox2, "Click")
                Raise(s.PictureBox3, "Click")
                Raise(s.PictureBox4, "Click")
                Dim details As detsetup = Opened(Of detsetup)()
                ' Finishing starts monitoring, enables the main form's controls again and closes
                ' setup together with detsetup.
                Raise(s.PictureBox5, "Click")
                Assert.True(main.Timer1.Enabled And timerstart)
                Assert.True(main.ContextMenuStrip1.Enabled And main.PictureBox2.Enabled)
                Assert.True(s.IsDisposed And details.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Sub Label8ShowsWhetherTheWeeklyHoursAreOn()
        Run(Sub()
                Start()
                Dim s As setup = Opened(Of setup)()
                Assert.Equal("無効", s.Label8.Text)
                Raise(s.PictureBox4, "Click")
                Dim details As detsetup = Opened(Of detsetup)()
                details.Button1.PerformClick()
                ' Label8 is polled with Until, so it may change after the click rather than during
                ' it.
                Assert.True(Until(Function() s.Label8.Text = "有効"))
                details.Button6.PerformClick()
                Assert.True(Until(Function() s.Label8.Text = "無効"))
            End Sub)
    End Sub

    <Fact>
    Sub BorderlessWindowsFollowTheMouse()
        Run(Sub()
                Start()
                Key("Software\garvotro").SetValue("pass", "abc")
                For Each w As Form In {Opened(Of setup)(), New password, New password2}
                    w.Show()
                    Dim place As Point = w.Location
                    ' Pressing at (10, 10) and moving to (30, 25) must shift the window by (20,
                    ' 15).
                    Raise(w, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
                    Raise(w, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 30, 25, 0))
                    Assert.Equal(New Point(place.X + 20, place.Y + 15), w.Location)
                Next
            End Sub)
    End Sub
End Class
