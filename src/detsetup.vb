Imports Microsoft.Win32
Imports System.IO

Public Class detsetup
    ''' <summary>
    ''' Each weekday has a start and finish time held as an "HH:mm" string; Button1_Click fills them
    ''' from the pickers and writes them to the registry, and Load reads them back, so both places
    ''' must use the same value names under Software\garvotro\week.
    ''' </summary>
    Dim Mstart, Mfinish As String
    Dim Tustart, Tufinish As String
    Dim Wstart, Wfinish As String
    Dim Thstart, Thfinish As String
    Dim Fstart, Ffinish As String
    Dim Ststart, Stfinish As String
    Dim Sunstart, Sunfinish As String

    ''' <summary>
    ''' Declared to return Integer; Timer1_Tick stores the result in an IntPtr and compares it with
    ''' Me.Handle.
    ''' </summary>
    Declare Function GetForegroundWindow Lib "user32.dll" () As Integer
    ''' <summary>
    ''' This declaration binds the ANSI entry point, so the length it reports counts ANSI
    ''' characters, while GetWindowText below uses the Auto character set; Timer1_Tick sizes its
    ''' buffer from this length.
    ''' </summary>
    Declare Function GetWindowTextLength Lib "user32" Alias "GetWindowTextLengthA" (ByVal hWnd As IntPtr) As Integer
    <System.Runtime.InteropServices.DllImport("user32", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
    Private Shared Function GetWindowText(ByVal hWnd As IntPtr, ByVal lpString As System.Text.StringBuilder, ByVal nMaxCount As Integer) As Integer
    End Function
    Declare Auto Function GetClassName Lib "user32" (ByVal hWnd As IntPtr, ByVal lpClassName As System.Text.StringBuilder, ByVal nMaxCount As Integer) As Integer

    ''' <summary>
    ''' Overrides the parameters used when the window is created, copying the base values and OR-ing
    ''' bit 0x200 into the class style so every other style the form already sets is kept.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Loads the registered programs from two text files into two parallel list boxes, restores
    ''' checkbox states and any saved weekly schedule from the registry, and starts Timer1 so the
    ''' foreground window is captured while this form is open.
    ''' </summary>
    Private Sub detsetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim always As String
        Dim mainichi As Integer
        Dim fpath2 As String
        Dim flag2 As String
        Dim fname As String
        Dim fpath As String

        Dim item As String
        ' Both files live in the garvotro folder under My Documents and must already exist,
        ' because StreamReader opens them without a check; Button3_Click writes them back in the
        ' same code page 932.
        fname = System.Environment.GetFolderPath( _
             System.Environment.SpecialFolder.MyDocuments) & "\garvotro\"
        fpath = fname & "name.txt"
        fpath2 = fname & "touroku.txt"
        'ファイルを開く
        Dim sr As New StreamReader(fpath, System.Text.Encoding.GetEncoding(932))
        'データの読み込み
        ListBox1.Items.Clear()
        ' Each line becomes one list item, in file order; line N of name.txt pairs with line N of
        ' touroku.txt, so the two files need matching line counts for the indexes in ListBox1 and
        ' ListBox2 to agree.
        Do Until sr.EndOfStream
            item = sr.ReadLine()
            'リストボックスに格納
            ListBox1.Items.Add(item)
        Loop
        sr.Close()

        Dim sr2 As New StreamReader(fpath2, System.Text.Encoding.GetEncoding(932))
        'データの読み込み
        ListBox2.Items.Clear()
        Do Until sr2.EndOfStream
            item = sr2.ReadLine()
            'リストボックスに格納
            ListBox2.Items.Add(item)
        Loop
        sr2.Close()

        'メインのユーザーの値を読み書きできるようにする 
        Dim regkey As RegistryKey = _
        Registry.CurrentUser.CreateSubKey("Software\garvotro")
        ' CreateSubKey opens the key, creating it if absent, so the reads below work on a first
        ' run; a missing "mainichi" value comes back as Nothing and becomes 0 in the Integer,
        ' leaving CheckBox1 unchecked. CheckBox1_CheckedChanged stores it as the string "0" or
        ' "1".
        mainichi = regkey.GetValue("mainichi")
        If mainichi = 0 Then
            ' Setting Checked to a value that differs from the current state raises
            ' CheckBox1_CheckedChanged, which writes the same value back to the registry.
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
        End If


        ' Timer1_Tick fills TextBox1 and Label29 from whichever window is in front, and
        ' Button2_Click registers those values.
        Timer1.Enabled = True
        Timer1.Start()
        Label27.Text = "登録したいソフトを立ち上げてください。" & vbCrLf & _
         "テキストボックスに表示されるソフトでよろしければ登録を押してください。"

        Dim regkey2 As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\garvotro\week")
        ' "weekab" is the on/off flag for the weekly schedule: Button1_Click writes "1" when times
        ' are saved and Button6_Click writes "0"; the string is compared with the number 0, so "0"
        ' takes the unset branch.
        flag2 = regkey2.GetValue("weekab")
        If flag2 = 0 Then
            Label23.Text = "まだ設定されていません"
        Else
            ' The fourteen times are read only when the schedule is on, since CDate below needs
            ' each stored "HH:mm" string to parse.
            Mstart = regkey2.GetValue("Msta")
            Mfinish = regkey2.GetValue("Mfin")
            Tustart = regkey2.GetValue("Tusta")
            Tufinish = regkey2.GetValue("Tufin")
            Wstart = regkey2.GetValue("Wsta")
            Wfinish = regkey2.GetValue("Wfin")
            Thstart = regkey2.GetValue("Thsta")
            Thfinish = regkey2.GetValue("Thfin")
            Fstart = regkey2.GetValue("Fsta")
            Ffinish = regkey2.GetValue("Ffin")
            Ststart = regkey2.GetValue("Ststa")
            Stfinish = regkey2.GetValue("Stfin")
            Sunstart = regkey2.GetValue("Sunsta")
            Sunfinish = regkey2.GetValue("Sunfin")
            Label23.Text = "月曜日は " & Mstart & " から " & Mfinish & vbCrLf & _
                            "火曜日は " & Tustart & " から " & Tufinish & vbCrLf & _
                            "水曜日は " & Wstart & " から " & Wfinish & vbCrLf & _
                            "木曜日は " & Thstart & " から " & Thfinish & vbCrLf & _
                            "金曜日は " & Fstart & " から " & Ffinish & vbCrLf & _
                            "土曜日は " & Ststart & " から " & Stfinish & vbCrLf & _
                            "日曜日は " & Sunstart & " から " & Sunfinish & vbCrLf & vbCrLf & _
                            "までウェブブラウザが使えないよう" & vbCrLf & "設定されています。"
            ' Each picker gets today's date plus the stored time of day; for example a stored
            ' "21:30" gives today at 21:30. Monday uses picker 1 for start and 2 for finish, while
            ' Tuesday through Sunday use the even-numbered picker for start and the odd one below
            ' it for finish, matching Button1_Click.
            DateTimePicker1.Value = Today + CDate(Mstart).TimeOfDay
            DateTimePicker2.Value = Today + CDate(Mfinish).TimeOfDay
            DateTimePicker4.Value = Today + CDate(Tustart).TimeOfDay
            DateTimePicker3.Value = Today + CDate(Tufinish).TimeOfDay
            DateTimePicker6.Value = Today + CDate(Wstart).TimeOfDay
            DateTimePicker5.Value = Today + CDate(Wfinish).TimeOfDay
            DateTimePicker8.Value = Today + CDate(Thstart).TimeOfDay
            DateTimePicker7.Value = Today + CDate(Thfinish).TimeOfDay
            DateTimePicker10.Value = Today + CDate(Fstart).TimeOfDay
            DateTimePicker9.Value = Today + CDate(Ffinish).TimeOfDay
            DateTimePicker12.Value = Today + CDate(Ststart).TimeOfDay
            DateTimePicker11.Value = Today + CDate(Stfinish).TimeOfDay
            DateTimePicker14.Value = Today + CDate(Sunstart).TimeOfDay
            DateTimePicker13.Value = Today + CDate(Sunfinish).TimeOfDay
            ' With a saved schedule the form opens in view mode: pickers locked, Button1 captioned
            ' 設定変更 so its next click unlocks them, and CheckBox1 locked with them.
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
            DateTimePicker3.Enabled = False
            DateTimePicker4.Enabled = False
            DateTimePicker5.Enabled = False
            DateTimePicker6.Enabled = False
            DateTimePicker7.Enabled = False
            DateTimePicker8.Enabled = False
            DateTimePicker9.Enabled = False
            DateTimePicker10.Enabled = False
            DateTimePicker11.Enabled = False
            DateTimePicker12.Enabled = False
            DateTimePicker13.Enabled = False
            DateTimePicker14.Enabled = False
            Button1.Text = "設定変更"
            CheckBox1.Enabled = False
        End If

        Label24.Text = "キッズリミットはプログラムの性質上、コントロールパネルからのアンインストールはできないようになっております。" & vbCrLf & _
                        "アンインストールする際は必ずプログラムの終了ボタンからキッズリミットを終了させた後" & vbCrLf & vbCrLf & "インストールした場所（デフォルトはプログラムファイル）のgarvotroというフォルダをフォルダごと消去してください。"
        Label31.Text = "パソコン起動の際にキッズリミットを立ち上げない場合は下のチェックボックスで設定できます。" & vbCrLf & _
                       "いつでも設定や解除ができます。"
        Label33.Text = "システム時間（パソコン内部の時間）が変更になるとき、" & vbCrLf & _
                        "パスワードを要求するかどうか設定できます。" & vbCrLf & _
                        "時間変更によるインターネットの使用を防ぐことができます。"

        'チェックボックスの値を読み込む
        always = regkey.GetValue("always")
        ' "always" and "systemclock" follow the same "0"/"1" string convention; changing CheckBox3
        ' here can raise CheckBox3_CheckedChanged, which also touches Form1.Timer5.
        If always = 0 Then
            CheckBox2.Checked = False
        Else
            CheckBox2.Checked = True
        End If
        Dim systemclock As String = regkey.GetValue("systemclock")
        If systemclock = 0 Then
            CheckBox3.Checked = False
        Else
            CheckBox3.Checked = True
        End If
        ' Both keys are closed only here, after every read, because regkey is reused for "always"
        ' and "systemclock" above.
        regkey.Close()
        regkey2.Close()

        ' Selecting the first item gives Button4_Click an index to remove without the user
        ' clicking first.
        If Not ListBox1.Items.Count = 0 Then
            ListBox1.SetSelected(0, True)
        End If

    End Sub

    ''' <summary>
    ''' Turns the weekly schedule off by writing "0" to "weekab" without deleting the saved times,
    ''' then puts the form in the same locked view mode Load uses, so a click on Button1 unlocks the
    ''' pickers for a new schedule.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim regkey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\garvotro\week")
        regkey.SetValue("weekab", CStr(0))
        regkey.Close()
        DateTimePicker1.Enabled = False
        DateTimePicker2.Enabled = False
        DateTimePicker3.Enabled = False
        DateTimePicker4.Enabled = False
        DateTimePicker5.Enabled = False
        DateTimePicker6.Enabled = False
        DateTimePicker7.Enabled = False
        DateTimePicker8.Enabled = False
        DateTimePicker9.Enabled = False
        DateTimePicker10.Enabled = False
        DateTimePicker11.Enabled = False
        DateTimePicker12.Enabled = False
        DateTimePicker13.Enabled = False
        DateTimePicker14.Enabled = False
        Button1.Text = "設定変更"
        MsgBox("曜日ごとの設定を無効にしました" & vbCrLf & "設定変更ボタンを押すとまた曜日ごとの設定が有効になります")
        Label23.Text = "設定されていません"
        CheckBox1.Enabled = False
    End Sub

    ''' <summary>
    ''' Button1's caption doubles as the form's mode: 設定する means the pickers are unlocked and a
    ''' click saves; any other caption means a click unlocks them. Load, Button6_Click and
    ''' Button3_Click read or set the same caption, so changing that text changes the mode check.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Button1.Text = "設定する" Then
            ' The "HH:mm" format uses a 24-hour clock, so 9:05 PM is stored as "21:05", which Load
            ' later parses back with CDate.
            Mstart = DateTimePicker1.Value.ToString("HH:mm")
            Mfinish = DateTimePicker2.Value.ToString("HH:mm")
            Tustart = DateTimePicker4.Value.ToString("HH:mm")
            Tufinish = DateTimePicker3.Value.ToString("HH:mm")
            Wstart = DateTimePicker6.Value.ToString("HH:mm")
            Wfinish = DateTimePicker5.Value.ToString("HH:mm")
            Thstart = DateTimePicker8.Value.ToString("HH:mm")
            Thfinish = DateTimePicker7.Value.ToString("HH:mm")
            Fstart = DateTimePicker10.Value.ToString("HH:mm")
            Ffinish = DateTimePicker9.Value.ToString("HH:mm")
            Ststart = DateTimePicker12.Value.ToString("HH:mm")
            Stfinish = DateTimePicker11.Value.ToString("HH:mm")
            Sunstart = DateTimePicker14.Value.ToString("HH:mm")
            Sunfinish = DateTimePicker13.Value.ToString("HH:mm")

            ' All fourteen times are written before "weekab" is set to "1", so the flag turns on
            ' only after the values Load reads exist.
            Dim regkey2 As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\garvotro\week")
            regkey2.SetValue("Msta", Mstart)
            regkey2.SetValue("Mfin", Mfinish)
            regkey2.SetValue("Tusta", Tustart)
            regkey2.SetValue("Tufin", Tufinish)
            regkey2.SetValue("Wsta", Wstart)
            regkey2.SetValue("Wfin", Wfinish)
            regkey2.SetValue("Thsta", Thstart)
            regkey2.SetValue("Thfin", Thfinish)
            regkey2.SetValue("Fsta", Fstart)
            regkey2.SetValue("Ffin", Ffinish)
            regkey2.SetValue("Ststa", Ststart)
            regkey2.SetValue("Stfin", Stfinish)
            regkey2.SetValue("Sunsta", Sunstart)
            regkey2.SetValue("Sunfin", Sunfinish)
            regkey2.SetValue("weekab", CStr(1))
            regkey2.Close()
            Label23.Text = "月曜日は " & Mstart & " から " & Mfinish & vbCrLf & _
                            "火曜日は " & Tustart & " から " & Tufinish & vbCrLf & _
                            "水曜日は " & Wstart & " から " & Wfinish & vbCrLf & _
                            "木曜日は " & Thstart & " から " & Thfinish & vbCrLf & _
                            "金曜日は " & Fstart & " から " & Ffinish & vbCrLf & _
                            "土曜日は " & Ststart & " から " & Stfinish & vbCrLf & _
                            "日曜日は " & Sunstart & " から " & Sunfinish & vbCrLf & vbCrLf & _
                            "までウェブブラウザが使えないよう" & vbCrLf & "設定されています。"

            MsgBox("月曜日は " & Mstart & " から " & Mfinish & vbCrLf & _
                            "火曜日は " & Tustart & " から " & Tufinish & vbCrLf & _
                            "水曜日は " & Wstart & " から " & Wfinish & vbCrLf & _
                            "木曜日は " & Thstart & " から " & Thfinish & vbCrLf & _
                            "金曜日は " & Fstart & " から " & Ffinish & vbCrLf & _
                            "土曜日は " & Ststart & " から " & Stfinish & vbCrLf & _
                            "日曜日は " & Sunstart & " から " & Sunfinish & vbCrLf & vbCrLf & _
                            "までウェブブラウザが使えないよう" & vbCrLf & "設定されています。")
            ' After saving, the form returns to view mode, matching what Load shows for a saved
            ' schedule.
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
            DateTimePicker3.Enabled = False
            DateTimePicker4.Enabled = False
            DateTimePicker5.Enabled = False
            DateTimePicker6.Enabled = False
            DateTimePicker7.Enabled = False
            DateTimePicker8.Enabled = False
            DateTimePicker9.Enabled = False
            DateTimePicker10.Enabled = False
            DateTimePicker11.Enabled = False
            DateTimePicker12.Enabled = False
            DateTimePicker13.Enabled = False
            DateTimePicker14.Enabled = False
            Button1.Text = "設定変更"
            CheckBox1.Enabled = False
        Else
            ' Edit mode unlocks all fourteen pickers and CheckBox1 together, and the caption
            ' change makes the next click take the save branch above.
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
            DateTimePicker3.Enabled = True
            DateTimePicker4.Enabled = True
            DateTimePicker5.Enabled = True
            DateTimePicker6.Enabled = True
            DateTimePicker7.Enabled = True
            DateTimePicker8.Enabled = True
            DateTimePicker9.Enabled = True
            DateTimePicker10.Enabled = True
            DateTimePicker11.Enabled = True
            DateTimePicker12.Enabled = True
            DateTimePicker13.Enabled = True
            DateTimePicker14.Enabled = True
            Button1.Text = "設定する"
            CheckBox1.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Mirrors CheckBox1 into "mainichi" as "0" or "1"; it runs for user clicks and also when Load
    ''' changes the state.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Dim regkey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\garvotro")
        If Not CheckBox1.Checked Then
            regkey.SetValue("mainichi", CStr(0))
        Else
            regkey.SetValue("mainichi", CStr(1))
        End If

    End Sub

    ''' <summary>
    ''' Closes the form unless the user is still editing (caption 設定する) while "weekab" is not 0, in
    ''' which case a message is shown instead; the two lists are then written out in every case.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim regkey2 As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\garvotro\week")
        Dim flag2 As String = regkey2.GetValue("weekab")
        regkey2.Close()
        If Button1.Text = "設定変更" Then
            Me.Close()
        Else
            If flag2 = 0 Then
                Me.Close()
            Else
                MsgBox("曜日が設定されていません")
            End If
        End If

        Dim fname, fpath, fpath2 As String
        fname = System.Environment.GetFolderPath( _
            System.Environment.SpecialFolder.MyDocuments) & "\garvotro\"
        fpath = fname & "name.txt"
        fpath2 = fname & "touroku.txt"

        'ファイル書き込み用の StreamWriter オブジェクトを作成する 
        Dim sw As New StreamWriter(fpath, False, _
            System.Text.Encoding.GetEncoding(932))

        Dim sw2 As New StreamWriter(fpath2, False, _
            System.Text.Encoding.GetEncoding(932))

        'リストボックスの要素をすべてファイルに書きこむ 
        Dim i As Integer
        ' The loop counts over ListBox1 only and reads ListBox2 at the same index, relying on the
        ' two lists keeping equal length as Button2_Click and Button4_Click maintain; each item is
        ' followed by a newline so Load reads it back as one line.
        For i = 0 To ListBox1.Items.Count - 1 Step 1
            sw.Write(ListBox1.Items.Item(i) & vbNewLine)
            sw2.Write(ListBox2.Items.Item(i) & vbNewLine)
        Next i

        'ファイルを閉じる
        sw.Close()
        sw2.Close()
    End Sub

    ''' <summary>
    ''' Timer1 is paused so a tick cannot replace TextBox1 or Label29 between the checks and the two
    ''' Add calls, which must store the title and class name of the same window.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Timer1.Enabled = False
        ' Label29 holds the class name captured by Timer1_Tick; these two class names are refused
        ' with a message.
        If Label29.Text = "WindowsForms10.Window.8.app.0.33c0d9d" Or _
        Label29.Text = "WindowsForms10.Window.208.app.0.33c0d9d" Then
            MsgBox("登録できません！")
        Else
            ' Empty titles and these four titles are skipped silently: the empty Then branch adds
            ' nothing and shows no message.
            If TextBox1.Text = "garvotro" Or TextBox1.Text = "" Or _
            TextBox1.Text = "キッズリミット設定" Or TextBox1.Text = "スタート" Then
            Else
                ' The title goes to ListBox1 and the class name to ListBox2 together, keeping the
                ' two lists index-aligned; duplicates are not checked, so the same window can be
                ' added twice.
                ListBox1.Items.Add(TextBox1.Text)
                ListBox2.Items.Add(Label29.Text)
                ' The first entry is selected automatically so Button4_Click has a selection to
                ' remove.
                If ListBox1.Items.Count = 1 Then
                    ListBox1.SetSelected(0, True)
                End If
            End If
        End If
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Captures the title and class name of the foreground window on each tick, skipping this
    ''' form's own window so its own title never replaces the captured values.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ActiveWindowHandle As IntPtr = GetForegroundWindow()
        If Me.Handle = ActiveWindowHandle Then
        Else
            ' The buffer is given the reported length plus one for the terminating null, and
            ' GetWindowText copies at most sb.Capacity characters into it.
            Dim length As Integer = GetWindowTextLength(ActiveWindowHandle)
            Dim sb As New System.Text.StringBuilder("" & vbNullChar, length + 1)
            GetWindowText(ActiveWindowHandle, sb, sb.Capacity)
            TextBox1.Text = sb.ToString
            ' Class names are read into a fixed 255-character buffer; a longer name is truncated.
            Dim sbClass As New System.Text.StringBuilder(255)
            GetClassName(ActiveWindowHandle, sbClass, sbClass.Capacity)
            Label29.Text = sbClass.ToString
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected entry from both lists at the same index; the checks make it do nothing
    ''' when the list is empty or nothing is selected.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Not ListBox1.Items.Count = 0 AndAlso ListBox1.SelectedIndex >= 0 Then
            Dim index As Integer = ListBox1.SelectedIndex
            ListBox1.Items.RemoveAt(index)
            ListBox2.Items.RemoveAt(index)
        End If

    End Sub



    ''' <summary>
    ''' Mirrors CheckBox2 into "always" as "1" or "0"; like the other checkbox handlers it also runs
    ''' when Load changes the box.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Dim regkey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\garvotro")
        If CheckBox2.Checked Then
            regkey.SetValue("always", CStr(1))
        Else
            regkey.SetValue("always", CStr(0))
        End If
    End Sub
    ''' <summary>
    ''' Besides storing "systemclock", each toggle resets zenkaizikan to 0 and turns Form1.Timer5 on
    ''' or off to match the box.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Dim regkey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\garvotro")
        zenkaizikan = 0
        If CheckBox3.Checked Then
            regkey.SetValue("systemclock", CStr(1))
            Form1.Timer5.Enabled = True
        Else
            regkey.SetValue("systemclock", CStr(0))
            Form1.Timer5.Enabled = False
        End If
        regkey.Close()
    End Sub


    ''' <summary>
    ''' Requires a question but accepts an empty answer; "secretask" is set to "1" and both texts
    ''' are stored beside the weekly schedule values under Software\garvotro\week.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If TextBox2.Text = "" Then
            MsgBox("入力されていません。")
        Else
            Dim regkey2 As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\garvotro\week")
            regkey2.SetValue("secretask", CStr(1))
            regkey2.SetValue("question", TextBox2.Text)
            regkey2.SetValue("secretanswer", TextBox3.Text)
            regkey2.Close()
            MsgBox("秘密の質問は" & TextBox2.Text & vbCrLf & "答えは" & TextBox3.Text & "です。")
        End If
    End Sub

    ''' <summary>
    ''' Turns the secret question off by writing "0" to "secretask"; the stored question and answer
    ''' values are left in the registry.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim regkey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\garvotro\week")
        regkey.SetValue("secretask", CStr(0))
        regkey.Close()
        MsgBox("秘密の質問は設定されていません。")
    End Sub
End Class
