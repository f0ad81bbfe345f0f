Imports Microsoft.Win32

''' <summary>
''' Shows the browser-blocking schedule read from the per-user registry: a per-weekday table when
''' the weekday flag is nonzero, the single daily range otherwise or when the daily flag is set,
''' plus the remaining trial uses. The button opens the password form and closes this one.
''' </summary>
Public Class setshow
    ''' <summary>
    ''' Start and finish strings for each weekday, Monday through Sunday, filled only when the
    ''' per-weekday setting is on.
    ''' </summary>
    Dim Mstart As String
    Dim Mfinish As String
    Dim Tustart As String
    Dim Tufinish As String
    Dim Wstart As String
    Dim Wfinish As String
    Dim Thstart As String
    Dim Thfinish As String
    Dim Fstart As String
    Dim Ffinish As String
    Dim Ststart As String
    Dim Stfinish As String

    Dim Sunstart As String
    Dim Sunfinish As String

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim passw As New password
        passw.Show()
        Me.Close()

    End Sub

    Private Sub setshow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reg As Microsoft.Win32.RegistryKey
        ' CreateSubKey opens the key or creates it if absent, so reg is never null here; it stays
        ' open until the weekday branch has read its values.
        reg = Registry.CurrentUser.CreateSubKey("Software\garvotro\week")
        Dim weekab As String

        weekab = reg.GetValue("weekab")

        Dim reg2 As Microsoft.Win32.RegistryKey
        reg2 = Registry.CurrentUser.CreateSubKey("Software\garvotro")
        Dim mainich As String
        mainich = reg2.GetValue("mainichi")
        Dim countn As Integer
        ' A missing samplenumber converts to 0 for the Integer, so a fresh setup shows 14 uses
        ' left.
        countn = reg2.GetValue("samplenumber")
        Dim starta As String
        Dim finisha As String
        starta = reg2.GetValue("start")
        finisha = reg2.GetValue("finish")
        reg2.Close()

        ' weekab is compared numerically, so a stored "0" takes the daily-only path.
        If weekab = 0 Then
            Label1.Text = "曜日ごとの設定はされていません。"
            Label3.Text = "毎日" & starta & " から " & finisha & vbCrLf & "までウェブブラウザが使えないよう設定されています。"
        Else
            Mstart = reg.GetValue("Msta")
            Mfinish = reg.GetValue("Mfin")
            Tustart = reg.GetValue("Tusta")
            Tufinish = reg.GetValue("Tufin")
            Wstart = reg.GetValue("Wsta")
            Wfinish = reg.GetValue("Wfin")
            Thstart = reg.GetValue("Thsta")
            Thfinish = reg.GetValue("Thfin")
            Fstart = reg.GetValue("Fsta")
            Ffinish = reg.GetValue("Ffin")
            Ststart = reg.GetValue("Ststa")
            Stfinish = reg.GetValue("Stfin")
            Sunstart = reg.GetValue("Sunsta")
            Sunfinish = reg.GetValue("Sunfin")
            Label1.Text = "月曜日は " & Mstart & " から " & Mfinish & vbCrLf & _
                        "火曜日は " & Tustart & " から " & Tufinish & vbCrLf & _
                        "水曜日は " & Wstart & " から " & Wfinish & vbCrLf & _
                        "木曜日は " & Thstart & " から " & Thfinish & vbCrLf & _
                        "金曜日は " & Fstart & " から " & Ffinish & vbCrLf & _
                        "土曜日は " & Ststart & " から " & Stfinish & vbCrLf & _
                        "日曜日は " & Sunstart & " から " & Sunfinish & vbCrLf & vbCrLf & _
                        "までウェブブラウザが使えないよう" & vbCrLf & "設定されています。"
        End If
        reg.Close()

        ' A nonzero daily flag rewrites Label3 with the daily range, so it can appear alongside
        ' the weekday table in Label1.
        If mainich = 0 Then
            Label2.Text = ""
        Else
            Label2.Text = "毎日の設定は有効にされています。"
            Label3.Text = "毎日" & starta & " から " & finisha & vbCrLf & "までウェブブラウザが使えないよう設定されています。"
        End If

        ' Example: samplenumber 3 gives 14 - 3 = 11 remaining uses.
        Label4.Text = "試用版は後" & 14 - countn & "回使用できます。"


    End Sub
End Class
