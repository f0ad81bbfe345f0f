' Limits computer use to configured time windows by closing browsers and listed programs, reading
' its settings from the registry under Software\garvotro. On load it counts trial launches,
' creates the data files, updates the startup Run entry, and then opens either the password form
' or the restriction timer. Timer1 calls kinshizikan, which calls hanni, and posts a close message
' to the foreground window if its class matches. Closing the form is cancelled unless "toziru" is
' "1" in the registry. Timer5 compares each tick with the previous one to detect clock changes.
Imports Microsoft.Win32
Imports System.IO

Public Class Form1
    Declare Function GetForegroundWindow Lib "user32.dll" () As Integer
    Declare Auto Function GetClassName Lib "user32" (ByVal hWnd As IntPtr, ByVal lpClassName As System.Text.StringBuilder, ByVal nMaxCount As Integer) As Integer
    Declare Function PostMessage Lib "user32" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reg As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\garvotro")

        '試用版の回数
        Dim countn As Integer = reg.GetValue("samplenumber")
        If countn >= 14 Then
            MsgBox("試用期間が終了しました。")
            ' Setting "toziru" to "1" lets FormClosing accept the Me.Close below instead of
            ' cancelling it.
            reg.SetValue("toziru", CStr(1))
            Me.Close()
            Exit Sub
        End If
        reg.SetValue("samplenumber", CStr(countn + 1))

        'データフォルダとファイルを作る
        Directory.CreateDirectory(file_path)
        For Each fname As String In New String() {"name.txt", "touroku.txt"}
            ' Files that already exist are left untouched, so their contents are kept across
            ' launches.
            If Not File.Exists(file_path & fname) Then
                File.WriteAllText(file_path & fname, "")
            End If
        Next

        'パソコン起動の際に立ち上げるかどうか
        Dim runkey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
        ' The Run entry is removed when "always" is "1"; otherwise it is rewritten with the
        ' current executable path on each load.
        If reg.GetValue("always") = "1" Then
            runkey.DeleteValue("garvotro", False)
        Else
            runkey.SetValue("garvotro", Application.ExecutablePath)
        End If
        runkey.Close()

        If reg.GetValue("systemclock") = "1" Then
            Timer5.Enabled = True
        End If
        If reg.GetValue("systemtime") = "1" Then
            password2.Show()
        End If

        ' A missing value is Nothing, which VB treats as equal to "", so with no password stored
        ' the password form opens instead of the timer starting.
        If reg.GetValue("pass") = "" Then
            PictureBox2_Click(PictureBox2, EventArgs.Empty)
        Else
            Button1_Click(Button1, EventArgs.Empty)
        End If
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim reg As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\garvotro")
        ' The value is reset to "0" after one accepted close, so each later close is cancelled
        ' again until something sets it back to "1".
        If reg.GetValue("toziru") = "1" Then
            reg.SetValue("toziru", CStr(0))
        Else
            e.Cancel = True
        End If
        reg.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        timerstart = True
        Timer1.Enabled = True
    End Sub

    '設定（パスワードを確認してから設定画面を開く）
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click, ToolStripMenuItem1.Click
        toziru = 0
        Dim passw As New password
        passw.Show()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Dim show As New setshow
        show.Show()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim reg As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\garvotro\week")
        If reg.GetValue("secretask") = "1" Then
            Dim survice As New sercretsurvice
            survice.Show()
        Else
            MsgBox("秘密の質問は設定されていません。")
        End If
        reg.Close()
    End Sub

    '終了（パスワードを確認してから閉じる）
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        toziru = 1
        Dim passw As New password
        passw.Show()
    End Sub

    '制限する時間かどうか
    Public Function kinshizikan(ByVal ima As Date) As Boolean
        Using reg As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\garvotro"), _
              week As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\garvotro\week")
            If reg.GetValue("systemtime") = "1" Then
                Return True
            End If
            If week.GetValue("weekab") = "1" Then
                ' DayOfWeek runs from Sunday as 0, so on a Wednesday this reads the "Wsta" and
                ' "Wfin" values.
                Dim youbi As String = New String() {"Sun", "M", "Tu", "W", "Th", "F", "St"}(ima.DayOfWeek)
                If hanni(week.GetValue(youbi & "sta"), week.GetValue(youbi & "fin"), ima) Then
                    Return True
                End If
                ' When the day's range does not match, the daily start/finish range is checked
                ' only if "mainichi" is "1"; with "weekab" unset, the daily range always applies.
                If reg.GetValue("mainichi") <> "1" Then
                    Return False
                End If
            End If
            Return hanni(reg.GetValue("start"), reg.GetValue("finish"), ima)
        End Using
    End Function

    '開始から終了まで（日付をまたいでもよい）
    Private Function hanni(ByVal kaishi As String, ByVal syuuryou As String, ByVal ima As Date) As Boolean
        ' The zero-padded 24-hour "HH:mm" format makes string order match time order. With a start
        ' of "22:00" and a finish of "06:00", the times 23:30 and 05:59 are inside and 12:00 is
        ' not. The finish time is excluded, and equal start and finish times give an empty range.
        Dim zikoku As String = ima.ToString("HH:mm")
        If kaishi = "" Or syuuryou = "" Then
            Return False
        ElseIf kaishi <= syuuryou Then
            Return kaishi <= zikoku And zikoku < syuuryou
        Else
            Return kaishi <= zikoku Or zikoku < syuuryou
        End If
    End Function

    'ブラウザと登録したソフトを閉じる
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Elapsed
        If Not kinshizikan(Now) Then
            Exit Sub
        End If
        Dim ActiveWindowHandle As IntPtr = GetForegroundWindow()
        Dim sbClass As New System.Text.StringBuilder(255)
        GetClassName(ActiveWindowHandle, sbClass, sbClass.Capacity)
        Dim kurasu As String = sbClass.ToString
        ' The file is reread on every tick with code page 932, and a window class matches only if
        ' it equals a whole line of the file.
        Dim touroku As String() = File.ReadAllLines(file_path & "touroku.txt", System.Text.Encoding.GetEncoding(932))
        If kurasu = "IEFrame" Or kurasu = "MozillaWindowClass" Or kurasu = "Chrome_WidgetWin_1" Or _
        Array.IndexOf(touroku, kurasu) >= 0 Then
            ' &H10 is WM_CLOSE, which asks the window to close rather than killing its process.
            PostMessage(ActiveWindowHandle, &H10, IntPtr.Zero, IntPtr.Zero)
        End If
    End Sub

    'システム時間が変更されたらパスワードを要求する
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Elapsed
        Dim ima As Long = Now.Ticks
        ' The first tick only records the time. After that, a negative gap (clock set back) or one
        ' over a minute (clock set ahead, or a long pause between ticks) shows password2.
        If zenkaizikan <> "" And zenkaizikan <> "0" Then
            Dim sa As Long = ima - CLng(zenkaizikan)
            If (sa < 0 Or sa > TimeSpan.TicksPerMinute) AndAlso Not password2.Visible Then
                password2.Show()
            End If
        End If
        zenkaizikan = CStr(ima)
    End Sub
End Class
