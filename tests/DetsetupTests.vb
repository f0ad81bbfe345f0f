''' <summary>
''' Exercises the detsetup window, reached from setup, which is open on a start with no password. It
''' covers registering the focused window's title and class, refusing entries, deleting, saving the
''' lists as files, weekly hours, option check boxes and the secret question. Most tests stop
''' detsetup's Timer1 first so that it cannot overwrite the title and class fields they fill in.
''' </summary>
Public Class DetsetupTests
    Private Function Details() As detsetup
        Start()
        ' With no password stored, Form1_Load opens setup, and its PictureBox4 opens detsetup.
        Raise(Opened(Of setup)().PictureBox4, "Click")
        Return Opened(Of detsetup)()
    End Function

    <Fact>
    Sub TheFocusedWindowsTitleAndClassAreRegisteredButNotTheDetailsWindowItself()
        Run(Sub()
                Dim d As detsetup = Details()
                Using other As Process = OtherWindow("Tourokusoft", "テスト")
                    ' detsetup's timer copies the foreground window's title into TextBox1 and its
                    ' class into Label29.
                    Assert.True(Until(Function() d.TextBox1.Text = "テスト"))
                    Assert.Equal("Tourokusoft", d.Label29.Text)
                    Raise(d.Button2, "Click")
                    Assert.Equal({"テスト"}, d.ListBox1.Items.Cast(Of String))
                    Assert.Equal({"Tourokusoft"}, d.ListBox2.Items.Cast(Of String))
                    ' After detsetup itself takes the focus and a one-second wait, the field still
                    ' holds the other window's title, so detsetup never copies its own title.
                    Process.Start("xdotool", "windowfocus --sync " & d.Handle.ToString).WaitForExit()
                    Until(Function() False, 1)
                    Assert.Equal("テスト", d.TextBox1.Text)
                    other.Kill()
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub TheProgramsOwnWindowsAndEmptyTitlesAreRefused()
        Run(Sub()
                Dim d As detsetup = Details()
                ' Stopping the timer keeps the hand-set title and class from being replaced.
                d.Timer1.Stop()
                ' These are the program's own window titles and an empty title; all must be
                ' refused silently or with a message.
                For Each title As String In {"garvotro", "キッズリミット設定", "スタート", ""}
                    d.TextBox1.Text = title
                    d.Label29.Text = "Klass"
                    Raise(d.Button2, "Click")
                Next
                d.TextBox1.Text = "Form"
                ' A class of this framework's form type is refused with the message checked below.
                d.Label29.Text = "WindowsForms10.Window.8.app.0.33c0d9d"
                Raise(d.Button2, "Click")
                Assert.Equal("登録できません！", Messages.Last)
                ' Neither list gains an entry from any of the five attempts.
                Assert.Equal(0, d.ListBox1.Items.Count + d.ListBox2.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Sub DeletingRemovesTheSelectedTitleAndItsClass()
        Run(Sub()
                Dim d As detsetup = Details()
                d.Timer1.Stop()
                For Each pair As String() In {New String() {"一", "One"}, New String() {"二", "Two"}}
                    d.TextBox1.Text = pair(0)
                    d.Label29.Text = pair(1)
                    Raise(d.Button2, "Click")
                Next
                ' Titles and classes are kept in two lists in step by index, so deleting index 0
                ' drops "一" and "One" together.
                d.ListBox1.SelectedIndex = 0
                Raise(d.Button4, "Click")
                Assert.Equal({"二"}, d.ListBox1.Items.Cast(Of String))
                Assert.Equal({"Two"}, d.ListBox2.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Sub SavingWritesBothListsInShiftJisAndTheNextDetailsReadThemBack()
        Run(Sub()
                Dim d As detsetup = Details()
                d.Timer1.Stop()
                d.TextBox1.Text = "テスト"
                d.Label29.Text = "Klass"
                Raise(d.Button2, "Click")
                ' Button3 saves and closes the form.
                d.Button3.PerformClick()
                Assert.True(d.IsDisposed)
                Dim sjis As Text.Encoding = Text.Encoding.GetEncoding(932)
                ' Each list is written in code page 932 with a CRLF after every line; Form1's
                ' Timer1_Tick reads touroku.txt in the same encoding.
                Assert.Equal(sjis.GetBytes("テスト" & vbCrLf), IO.File.ReadAllBytes(file_path & "name.txt"))
                Assert.Equal(sjis.GetBytes("Klass" & vbCrLf), IO.File.ReadAllBytes(file_path & "touroku.txt"))
                ' A new default instance must load both files back into its lists.
                Forms.detsetup.Show()
                Assert.Equal({"テスト"}, Forms.detsetup.ListBox1.Items.Cast(Of String))
                Assert.Equal({"Klass"}, Forms.detsetup.ListBox2.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Sub WeeklyHoursAreSetReadBackChangedAndTurnedOff()
        Run(Sub()
                Dim d As detsetup = Details()
                ' DateTimePicker1 holds the Monday start and DateTimePicker13 the Sunday finish,
                ' as the keys Msta and Sunfin asserted below show.
                d.DateTimePicker1.Value = Today.AddHours(20)
                d.DateTimePicker13.Value = Today.AddHours(6).AddMinutes(30)
                d.Button1.PerformClick()
                Assert.Equal({"1", "20:00", "06:30"}, {Key("Software\garvotro\week").GetValue("weekab"), Key("Software\garvotro\week").GetValue("Msta"), Key("Software\garvotro\week").GetValue("Sunfin")})
                Assert.StartsWith("月曜日は 20:00 から ", d.Label23.Text)
                Assert.Equal(d.Label23.Text, Messages.Last)
                ' Setting locks the pickers and CheckBox1 until Button1 is pressed again.
                Assert.False(d.DateTimePicker1.Enabled Or d.CheckBox1.Enabled)
                d.Button3.PerformClick()
                Assert.True(d.IsDisposed)
                d = Forms.detsetup
                d.Show()
                Assert.Equal("20:00", d.DateTimePicker1.Value.ToString("HH:mm"))
                Assert.Equal("06:30", d.DateTimePicker13.Value.ToString("HH:mm"))
                Assert.Equal("設定変更", d.Button1.Text)
                d.Button1.PerformClick()
                Assert.True(d.DateTimePicker1.Enabled And d.CheckBox1.Enabled)
                Assert.Equal("設定する", d.Button1.Text)
                ' While the weekly fields are unlocked, Button3 refuses to close and shows a
                ' message.
                d.Button3.PerformClick()
                Assert.Equal("曜日が設定されていません", Messages.Last)
                Assert.False(d.IsDisposed)
                ' Button6 turns weekly hours off by writing "0" to weekab.
                d.Button6.PerformClick()
                Assert.Equal("0", Key("Software\garvotro\week").GetValue("weekab"))
                Assert.Equal("設定されていません", d.Label23.Text)
                Assert.False(d.DateTimePicker1.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub CheckBoxesWriteTheirSettingsAndTheClockOptionTurnsTimer5()
        Run(Sub()
                Dim d As detsetup = Details()
                ' Checking the clock option resets this baseline to "0", so the next Timer5 tick
                ' only records a time.
                zenkaizikan = "123"
                d.CheckBox1.Checked = True
                d.CheckBox2.Checked = True
                d.CheckBox3.Checked = True
                Assert.Equal({"1", "1", "1", "0"}, {Key("Software\garvotro").GetValue("mainichi"), Key("Software\garvotro").GetValue("always"), Key("Software\garvotro").GetValue("systemclock"), zenkaizikan})
                ' The clock option switches the main form's Timer5 on at once, and unchecking it
                ' switches the timer off.
                Assert.True(Forms.Form1.Timer5.Enabled)
                d.Button3.PerformClick()
                d = Forms.detsetup
                d.Show()
                Assert.True(d.CheckBox1.Checked And d.CheckBox2.Checked And d.CheckBox3.Checked)
                d.CheckBox1.Checked = False
                d.CheckBox2.Checked = False
                d.CheckBox3.Checked = False
                Assert.Equal({"0", "0", "0"}, {Key("Software\garvotro").GetValue("mainichi"), Key("Software\garvotro").GetValue("always"), Key("Software\garvotro").GetValue("systemclock")})
                Assert.False(Forms.Form1.Timer5.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub TheSecretQuestionIsSetUnlessEmptyAndCleared()
        Run(Sub()
                Dim d As detsetup = Details()
                ' Empty question and answer fields are refused, and nothing is written.
                Raise(d.Button5, "Click")
                Assert.Equal("入力されていません。", Messages.Last)
                Assert.Null(Key("Software\garvotro\week").GetValue("secretask"))
                d.TextBox2.Text = "ペットの名前は"
                d.TextBox3.Text = "ポチ"
                Raise(d.Button5, "Click")
                Assert.Equal({"1", "ペットの名前は", "ポチ"}, {Key("Software\garvotro\week").GetValue("secretask"), Key("Software\garvotro\week").GetValue("question"), Key("Software\garvotro\week").GetValue("secretanswer")})
                ' Button7 clears the question by writing "0" to secretask; the question and answer
                ' values are left in place.
                Raise(d.Button7, "Click")
                Assert.Equal("0", Key("Software\garvotro\week").GetValue("secretask"))
            End Sub)
    End Sub
End Class
