Imports Microsoft.Win32.Registry

Public Class password
    ''' <summary>
    ''' The key is created if absent, held open for the form's lifetime and closed in FormClosed.
    ''' </summary>
    Public reg As Microsoft.Win32.RegistryKey = CurrentUser.CreateSubKey("Software\garvotro")
    ''' <summary>
    ''' Read once at construction; a missing value comes back as Nothing, which VB compares equal to
    ''' "", so it counts as no password.
    ''' </summary>
    Dim passW As String = reg.GetValue("pass")

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here while MouseMove uses Handles; together they let the user drag
        ' the form by its client area.
        AddHandler Me.MouseDown, AddressOf password_MouseDown
    End Sub

    Private Sub password_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Resetting the shared flag makes the next opening default to the setup path unless toziru
        ' is set again.
        toziru = 0
        reg.Close()
    End Sub

    Private Sub password_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no stored password the prompt is skipped and the same two outcomes as a correct
        ' entry follow at once.
        If passW = "" Then
            Dim settei = New setup
            If toziru = 1 Then

                ' This local key shadows the field, so the field key stays open until FormClosed.
                Dim reg As Microsoft.Win32.RegistryKey = CurrentUser.CreateSubKey("Software\garvotro")

                ' Persisting toziru as the string "1" records the close request outside this
                ' process before Form1 is closed.
                reg.SetValue("toziru", CStr(1))
                reg.Close()
                toziru = 0
                Form1.Close()
            Else
                settei.Show()
                Me.Close()
            End If
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If passW = TextBox1.Text Then
            If toziru = 1 Then

                Dim reg As Microsoft.Win32.RegistryKey = CurrentUser.CreateSubKey("Software\garvotro")

                reg.SetValue("toziru", CStr(1))
                reg.Close()
                toziru = 0
                Form1.Close()
            Else

                Dim settei = New setup
                settei.Show()

                Me.Close()
            End If
        Else
            ' A wrong entry leaves the form open so the user can retry.
            MsgBox("パスワードが間違っています。")
        End If
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter submits through the same path as clicking the button.
            Button1.PerformClick()
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Close()

    End Sub
    ''' <summary>
    ''' Cursor position inside the form at the moment the left button was pressed.
    ''' </summary>
    Dim mousePoint As Point
    Private Sub password_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            mousePoint = New Point(e.X, e.Y)
        End If
    End Sub
    Private Sub password_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            ' Shifting by the distance from the press point keeps the grabbed spot under the
            ' cursor; a press at (10,5) and a move to (14,8) moves the form 4 right and 3 down.
            Me.Left = Me.Left + (e.X - mousePoint.X)
            Me.Top = Me.Top + (e.Y - mousePoint.Y)
        End If
    End Sub
End Class
