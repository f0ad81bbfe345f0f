''' <summary>
''' Covers Form1's behaviour as a user sees it: closing only through the password, settings opened
''' behind the password, the summary window, the secret question, the trial count, the Run entry and
''' the start of monitoring. Each test seeds registry values before Start, then drives menu items or
''' controls and checks forms, registry values and collected message texts.
''' </summary>
Public Class Form1Tests
    <Fact>
    Sub QuittingAsksThePasswordAndEveryOtherCloseIsRefused()
        Run(Sub()
                Key("Software\garvotro").SetValue("pass", "abc")
                Dim main As Form1 = Start()
                ' FormClosing cancels this close because the registry flag is not "1".
                main.Close()
                Assert.True(main.Visible)
                ' ToolStripMenuItem4 sets toziru to 1, so a correct password closes the program.
                main.ToolStripMenuItem4.PerformClick()
                Dim ask As password = Opened(Of password)()
                ask.TextBox1.Text = "abd"
                ask.Button1.PerformClick()
                Assert.Equal("パスワードが間違っています。", Messages.Last)
                Assert.False(main.IsDisposed)
                ask.TextBox1.Text = "abc"
                ' After the close goes through, FormClosing has reset the registry flag to "0".
                ask.Button1.PerformClick()
                Assert.True(main.IsDisposed)
                Assert.Equal("0", Key("Software\garvotro").GetValue("toziru"))
            End Sub)
    End Sub

    <Fact>
    Sub SettingsOpenBehindThePasswordAndEnterActsLikeTheButton()
        Run(Sub()
                Key("Software\garvotro").SetValue("pass", "abc")
                Key("Software\garvotro").SetValue("start", "21:00")
                Key("Software\garvotro").SetValue("finish", "07:00")
                Dim main As Form1 = Start()
                Assert.Null(Opened(Of setup)())
                Raise(main.PictureBox2, "Click")
                Dim ask As password = Opened(Of password)()
                ask.TextBox1.Text = "abd"
                ask.Button1.PerformClick()
                Assert.Equal("パスワードが間違っています。", Messages.Last)
                Assert.Null(Opened(Of setup)())
                ask.TextBox1.Text = "abc"
                ' Pressing Enter in the password box behaves like Button1.
                Raise(ask.TextBox1, "KeyDown", New KeyEventArgs(Keys.Enter))
                Dim s As setup = Opened(Of setup)()
                Assert.True(ask.IsDisposed)
                Assert.Equal("21:00", s.DateTimePicker1.Value.ToString("HH:mm"))
                Assert.Equal("07:00", s.DateTimePicker2.Value.ToString("HH:mm"))
                ' With a password already stored, setup shows it read-only and loads the stored
                ' hours into its pickers.
                Assert.True(s.TextBox1.ReadOnly)
            End Sub)
    End Sub

    <Fact>
    Sub TheMenuShowsTheDailyWeeklyAndDailyTooSettingsAndTheUsesLeftAndTheirChangeAsksThePassword()
        Run(Sub()
                Key("Software\garvotro").SetValue("pass", "abc")
                Key("Software\garvotro").SetValue("start", "21:00")
                Key("Software\garvotro").SetValue("finish", "07:00")
                Dim main As Form1 = Start()
                main.ToolStripMenuItem2.PerformClick()
                Dim show As setshow = Opened(Of setshow)()
                Dim daily As String = "毎日21:00 から 07:00" & vbCrLf & "までウェブブラウザが使えないよう設定されています。"
                ' The first start stores a count of 1, which leaves 14 − 1 = 13 uses to report.
                Assert.Equal({"曜日ごとの設定はされていません。", "", daily, "試用版は後13回使用できます。"}, {show.Label1.Text, show.Label2.Text, show.Label3.Text, show.Label4.Text})
                show.Dispose()
                ' With weekly hours on and mainichi set, Label1 lists the days and Label2 says
                ' that the daily hours also apply.
                Key("Software\garvotro\week").SetValue("weekab", "1")
                Key("Software\garvotro\week").SetValue("Msta", "10:00")
                Key("Software\garvotro\week").SetValue("Mfin", "12:00")
                Key("Software\garvotro").SetValue("mainichi", "1")
                main.ToolStripMenuItem2.PerformClick()
                show = Opened(Of setshow)()
                Assert.StartsWith("月曜日は 10:00 から 12:00" & vbCrLf, show.Label1.Text)
                Assert.Equal({"毎日の設定は有効にされています。", daily}, {show.Label2.Text, show.Label3.Text})
                ' Changing settings from the summary window closes it and goes through the
                ' password form.
                show.Button1.PerformClick()
                Assert.True(show.IsDisposed)
                Assert.NotNull(Opened(Of password)())
            End Sub)
    End Sub

    <Fact>
    Sub ForgottenPasswordAsksTheSecretQuestionOnlyWhenOneIsSet()
        Run(Sub()
                Key("Software\garvotro").SetValue("pass", "abc")
                Dim main As Form1 = Start()
                main.ToolStripMenuItem3.PerformClick()
                Assert.Equal("秘密の質問は設定されていません。", Messages.Last)
                Assert.Null(Opened(Of sercretsurvice)())
                Key("Software\garvotro\week").SetValue("secretask", "1")
                Key("Software\garvotro\week").SetValue("question", "ペットの名前は")
                main.ToolStripMenuItem3.PerformClick()
                ' A question with no stored answer rejects even an empty reply.
                Opened(Of sercretsurvice)().Button1.PerformClick()
                Assert.Equal("答えが違います。", Messages.Last)
                Opened(Of sercretsurvice)().Dispose()
                Key("Software\garvotro\week").SetValue("secretanswer", "ポチ")
                main.ToolStripMenuItem3.PerformClick()
                Dim survice As sercretsurvice = Opened(Of sercretsurvice)()
                Assert.Equal("ペットの名前は", survice.Label1.Text)
                survice.TextBox1.Text = "タマ"
                survice.Button1.PerformClick()
                Assert.Equal("答えが違います。", Messages.Last)
                survice.TextBox1.Text = "ポチ"
                survice.Button1.PerformClick()
                ' The right answer shows the stored password in a message and closes the form.
                Assert.Equal("パスワードはこちらです。" & vbCrLf & "abc", Messages.Last)
                Assert.True(survice.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Sub EachStartIsCountedAndTheFifteenthIsRefused()
        Run(Sub()
                ' A stored 13 allows this start and becomes 14, which leaves 0 uses.
                Key("Software\garvotro").SetValue("samplenumber", "13")
                Key("Software\garvotro").SetValue("pass", "abc")
                Dim main As Form1 = Start()
                Assert.Equal("14", Key("Software\garvotro").GetValue("samplenumber"))
                main.ToolStripMenuItem2.PerformClick()
                Assert.Equal("試用版は後0回使用できます。", Opened(Of setshow)().Label4.Text)
                main.Dispose()
                main = Forms.Form1
                Dim app As New garvotro.My.MyApplication
                ' Running the application again finds 14 and refuses; the count is not raised, and
                ' the default Form1 is disposed.
                app.Run(New String() {})
                Assert.Equal("試用期間が終了しました。", Messages.Last)
                Assert.True(main.IsDisposed)
                Assert.Equal("14", Key("Software\garvotro").GetValue("samplenumber"))
            End Sub)
    End Sub

    <Fact>
    Sub StartSetsTheProgramInTheRunKeyUnlessAlwaysIsOne()
        Run(Sub()
                Key("Software\garvotro").SetValue("pass", "abc")
                Start().Dispose()
                Assert.Equal(Application.ExecutablePath, Key("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("garvotro"))
                ' With "always" set to "1", the next start removes the Run entry.
                Key("Software\garvotro").SetValue("always", "1")
                Start()
                Assert.Null(Key("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("garvotro"))
            End Sub)
    End Sub

    <Fact>
    Sub StartWithAPasswordStartsTheMonitoring()
        Run(Sub()
                Key("Software\garvotro").SetValue("pass", "abc")
                Dim main As Form1 = Start()
                Assert.True(main.Timer1.Enabled And timerstart)
                ' Only Form1 is open: with a password stored, no settings or password window
                ' appears.
                Assert.Equal(0, Application.OpenForms.Count - 1)
            End Sub)
    End Sub
End Class
