Imports Microsoft.Win32.Registry

Public Class password2
    Public reg As Microsoft.Win32.RegistryKey = CurrentUser.CreateSubKey("Software\garvotro")
    ''' <summary>
    ''' A missing value is Nothing, which compares equal to "", so an unset password is accepted
    ''' without input.
    ''' </summary>
    Dim passW As String = reg.GetValue("pass")
    ''' <summary>
    ''' Becomes 1 only after a successful check or when no password exists, and decides the flag
    ''' written on close.
    ''' </summary>
    Dim seikou As String = 0

    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf password2_MouseDown
    End Sub

    Private Sub password2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The key is closed and reopened so the write below goes through a fresh handle, whatever
        ' closed the form.
        reg.Close()
        reg = CurrentUser.CreateSubKey("Software\garvotro")
        If seikou = 1 Then
            ' systemtime 0 marks the time change as confirmed; every other way out, such as
            ' timeout or the picture button, writes 1.
            reg.SetValue("systemtime", CStr(0))
        Else
            reg.SetValue("systemtime", CStr(1))
        End If
        reg.Close()

    End Sub


    Private Sub password2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        ' The form gives the user 60 seconds; Timer1_Tick closes it if no correct password arrives
        ' first.
        Timer1.Interval = 60000

        If passW = "" Then
            MsgBox("システム時間の変更を確認しました。", MsgBoxStyle.MsgBoxSetForeground)
            seikou = 1
            ' Closing inside Load still runs FormClosing, so systemtime 0 is written with seikou
            ' already 1.
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If passW = TextBox1.Text Then
            MsgBox("システム時間の変更を確認しました。", MsgBoxStyle.MsgBoxSetForeground)
            seikou = 1
            Me.Close()
        Else
            MsgBox("パスワードが間違っています。", MsgBoxStyle.MsgBoxSetForeground)
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' seikou is still 0 here, so the close handler stores systemtime 1 before the message
        ' appears.
        Me.Close()
        MsgBox("１分経過したため入力画面を終了します。キッズリミットをもう一度起動してください。", MsgBoxStyle.MsgBoxSetForeground)
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Button1.PerformClick()
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Closing this way leaves seikou at 0, so the change is recorded as unconfirmed.
        Me.Close()
    End Sub
    Dim mousePoint As Point
    ''' <summary>
    ''' Stores the press point used by password2_MouseMove to drag the form.
    ''' </summary>
    Private Sub password2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            mousePoint = New Point(e.X, e.Y)
        End If
    End Sub
    Private Sub password2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            ' Moves the form by the cursor's offset from the press point, keeping the grabbed spot
            ' under the pointer.
            Me.Left = Me.Left + (e.X - mousePoint.X)
            Me.Top = Me.Top + (e.Y - mousePoint.Y)
        End If
    End Sub
End Class
