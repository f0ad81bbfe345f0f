Imports Microsoft.Win32

''' <summary>
''' Recovers the stored password: Load reads a security question, its answer and the password from
''' per-user registry keys and shows the question, and the button reveals the password only when the
''' typed text equals the answer.
''' </summary>
Public Class sercretsurvice
    Dim asking As String
    Dim answering As String
    Dim passans As String
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' If no answer is stored, answering stays Nothing and every attempt fails.
        If answering IsNot Nothing AndAlso answering = TextBox1.Text Then
            MsgBox("パスワードはこちらです。" & vbCrLf & passans)
            Me.Close()
        Else
            MsgBox("答えが違います。")
        End If
    End Sub

    Private Sub sercretsurvice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reg As Microsoft.Win32.RegistryKey
        reg = Registry.CurrentUser.CreateSubKey("Software\garvotro\week")
        Dim reg2 As Microsoft.Win32.RegistryKey
        reg2 = Registry.CurrentUser.CreateSubKey("Software\garvotro")
        passans = reg2.GetValue("pass")
        asking = reg.GetValue("question")
        answering = reg.GetValue("secretanswer")
        reg.Close()
        reg2.Close()
        Label1.Text = asking
    End Sub
End Class
