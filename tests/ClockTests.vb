''' <summary>
''' Checks that Timer5 notices jumps of the clock and that password2 confirms or re-arms a clock
''' change. Each test sets registry values, starts Form1 through the Ui helpers, then either writes
''' the zenkaizikan baseline directly or drives password2's controls. Results are read back from the
''' open forms, the collected message texts and the registry.
''' </summary>
Public Class ClockTests
    <Fact>
    Sub AJumpOfTheClockAsksThePasswordOnceAndANormalTickDoesNot()
        Run(Sub()
                Key("Software\garvotro").SetValue("pass", "abc")
                Key("Software\garvotro").SetValue("systemclock", "1")
                Dim main As Form1 = Start()
                ' The first tick only records a baseline, and the second one replaces it after a
                ' normal interval, so no prompt may be open yet.
                Assert.True(Until(Function() zenkaizikan <> ""))
                Dim last As String = zenkaizikan
                Assert.True(Until(Function() zenkaizikan <> last))
                Assert.Null(Opened(Of password2)())
                ' A baseline five minutes back makes the next gap about five minutes, which is
                ' over one minute.
                zenkaizikan = CStr(Now.AddMinutes(-5).Ticks)
                Assert.True(Until(Function() Opened(Of password2)() IsNot Nothing))
                ' A baseline in the future gives a negative gap, but the prompt is already
                ' visible, so the count must stay at one.
                zenkaizikan = CStr(Now.AddMinutes(5).Ticks)
                Assert.True(Until(Function() CLng(zenkaizikan) < Now.Ticks))
                Assert.Equal(1, Application.OpenForms.OfType(Of password2).Count)
                Opened(Of password2)().Dispose()
                ' Once the prompt is disposed, the same jump opens a new one.
                zenkaizikan = CStr(Now.AddMinutes(5).Ticks)
                Assert.True(Until(Function() Opened(Of password2)() IsNot Nothing))
            End Sub)
    End Sub

    <Fact>
    Sub AClockChangeIsConfirmedByTheRightPasswordAndOtherwiseStaysUnconfirmed()
        Run(Sub()
                Key("Software\garvotro").SetValue("pass", "abc")
                ' Form1_Load shows password2 because of this value, and kinshizikan blocks every
                ' hour while it is "1".
                Key("Software\garvotro").SetValue("systemtime", "1")
                Start().ToolStripMenuItem2.PerformClick()
                Dim ask As password2 = Opened(Of password2)()
                ask.TextBox1.Text = "abd"
                ask.Button1.PerformClick()
                Assert.Equal("パスワードが間違っています。", Messages.Last)
                Assert.False(ask.IsDisposed)
                ask.TextBox1.Text = "abc"
                ask.Button1.PerformClick()
                Assert.Equal("システム時間の変更を確認しました。", Messages.Last)
                Assert.Equal("0", Key("Software\garvotro").GetValue("systemtime"))
                ' A fresh prompt's PictureBox1 puts the pending flag back to "1", as asserted
                ' next.
                ask = New password2
                ask.Show()
                Raise(ask.PictureBox1, "Click")
                Assert.Equal("1", Key("Software\garvotro").GetValue("systemtime"))
            End Sub)
    End Sub
End Class
