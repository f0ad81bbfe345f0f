Imports Microsoft.Win32
Partial Public Class setup

    ''' <summary>
    ''' Cursor position inside the form, recorded on a left-button press. MouseMove shifts the form
    ''' by the cursor's offset from this point, so the window can be dragged by its client area.
    ''' </summary>
    Private mousePoint As Point
    ''' <summary>
    ''' The override ORs &amp;H200 into the window class style every time the window handle is
    ''' created.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Used as flags. pasuwado is "0" until a password is saved or loaded, then "1". zikan does the
    ''' same for the start and finish times. Both must equal 1 before PictureBox1 or PictureBox5
    ''' will close the form.
    ''' </summary>
    Public pasuwado As String = 0
    Public zikan As String = 0

    Public Sub New()
        InitializeComponent()
        ' MouseDown is attached here, while MouseMove uses a Handles clause. Dragging needs both
        ' handlers.
        AddHandler Me.MouseDown, AddressOf setup_MouseDown
    End Sub

    Private Sub setup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Activate()
        PictureBox1.Focus()
        Dim skey As RegistryKey
        Dim tkey As RegistryKey
        Dim pass As String
        Dim syuuryou As String
        Dim kaishi As String

        ' CreateSubKey opens the key, or creates it if it is missing. Because of this the read
        ' below does not fail on a first run.
        skey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\garvotro\week")
        Dim syuubann As String = CStr(skey.GetValue("weekab"))
        skey.Close()

        tkey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\garvotro")
        pass = CStr(tkey.GetValue("pass"))
        kaishi = CStr(tkey.GetValue("start"))
        syuuryou = CStr(tkey.GetValue("finish"))
        tkey.Close()

        TextBox1.Text = pass
        TextBox2.Text = pass

        ' A stored "1" shows the enabled label. Any other value, including a missing one, shows
        ' the disabled label.
        If syuubann = 1 Then
            Label8.Text = "有効"
        Else
            Label8.Text = "無効"
        End If

        'pass="" ならパスワード入力可にする。

        If pass = "" Then
            ' No stored password, so the text boxes and pickers stay editable and both flags start
            ' at 0.
            pasuwado = 0
            zikan = 0

        Else
            'passあるなら'
            Dim gazou As New Bitmap(exepas & "cc.jpg")
            ' The same image on PictureBox2 and PictureBox3 marks both password and times as
            ' locked. The saved times are restored here too.
            PictureBox2.Image = gazou
            TextBox1.ReadOnly = True
            TextBox2.ReadOnly = True
            TextBox1.BackColor = Color.Gray
            TextBox2.BackColor = Color.Gray
            PictureBox3.Image = gazou

            '開始時間の設定
            DateTimePicker1.Value = Today + CDate(kaishi).TimeOfDay
            'リミット時間の設定
            DateTimePicker2.Value = Today + CDate(syuuryou).TimeOfDay
            ' Each picker gets today's date plus the stored time of day. For example, "21:30"
            ' gives today at 21:30. The pickers are then locked.
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
            pasuwado = 1
            zikan = 1
        End If

        ' The timer keeps the weekab label in step with the registry while this form is open.
        Timer1.Enabled = True
        ' These Form1 controls stay disabled until PictureBox1 or PictureBox5 closes this form
        ' with both flags set.
        Form1.ContextMenuStrip1.Enabled = False
        Form1.PictureBox2.Enabled = False

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim skey As RegistryKey
        skey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\garvotro\week")
        Dim syuubann As String = CStr(skey.GetValue("weekab"))
        skey.Close()

        If syuubann = 1 Then
            Label8.Text = "有効"
        Else
            Label8.Text = "無効"
        End If

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' The form closes only when both the password and the times are marked as set.
        If pasuwado = 1 And zikan = 1 Then

            ' Form1's button is clicked before its controls are re-enabled and before this form
            ' and detsetup close.
            Form1.Button1.PerformClick()
            Form1.ContextMenuStrip1.Enabled = True
            Form1.PictureBox2.Enabled = True
            Me.Close()
            detsetup.Close()
        Else
            MsgBox("パスワードか時間が設定されていません。")

        End If

    End Sub

    ''' <summary>
    ''' Locks the pickers and sets zikan to 1 without writing start or finish to the registry,
    ''' unlike PictureBox3. It then shows detsetup.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        DateTimePicker1.Enabled = False
        DateTimePicker2.Enabled = False
        Dim gazou As New Bitmap(exepas & "cc.jpg")
        PictureBox3.Image = gazou

        zikan = 1
        detsetup.Show()


    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        '新規パスワード設定
        Dim tkey As RegistryKey

        ' A toggle. With no password, it saves one if both boxes match. Otherwise it clears the
        ' stored password to "" and unlocks the boxes.
        If pasuwado = 0 Then
            If TextBox1.Text = TextBox2.Text Then
                tkey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\garvotro")
                ' If both boxes are empty they match, so "" is saved and pasuwado becomes 1. On
                ' the next Load, "" counts as no password.
                tkey.SetValue("pass", TextBox1.Text)
                tkey.Close()
                'ここでパスワードの入力を制限。 
                TextBox1.ReadOnly = True
                TextBox2.ReadOnly = True
                TextBox1.BackColor = Color.Gray
                TextBox2.BackColor = Color.Gray
                pasuwado = 1
                Dim gazou As New Bitmap(exepas & "cc.jpg")
                PictureBox2.Image = gazou
                MsgBox("パスワードを設定しました")
            Else
                MsgBox("パスワードと確認のためにうちこまれたパスワードが違っています" & vbCrLf & _
            "もう一度パスワードを打ち直してください。")
            End If

        Else
            TextBox1.ReadOnly = False
            TextBox2.ReadOnly = False
            TextBox1.BackColor = Color.White
            TextBox2.BackColor = Color.White
            TextBox1.Clear()
            TextBox2.Clear()
            tkey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\garvotro")
            tkey.SetValue("pass", "")
            tkey.Close()
            pasuwado = 0
            Dim gazou As New Bitmap(exepas & "set3.jpg")
            PictureBox2.Image = gazou
            MsgBox("パスワードをクリアしました。新しいパスワードを入力してください")
            'パスをクリア。
        End If
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        '設定決定
        If zikan = 0 Then
            Dim kaishi As String
            Dim syuuryou As String
            ' Times are stored as 24-hour "HH:mm" text, which Load parses back with CDate. For
            ' example, 9:05 PM is stored as "21:05".
            kaishi = DateTimePicker1.Value.ToString("HH:mm")
            syuuryou = DateTimePicker2.Value.ToString("HH:mm")

            Dim tkey As RegistryKey
            tkey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\garvotro")
            tkey.SetValue("start", kaishi)
            tkey.SetValue("finish", syuuryou)
            tkey.Close()


            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
            'ここで時間の設定を制限
            zikan = 1
            Dim gazou As New Bitmap(exepas & "cc.jpg")
            PictureBox3.Image = gazou
            MsgBox("毎日" & kaishi & "から" & syuuryou & "までウェブブラウザが使えないよう設定されました。")

        Else

            ' Unlocking only re-enables the pickers. The stored start and finish values stay until
            ' the next save.
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
            zikan = 0
            Dim gazou As New Bitmap(exepas & "set3.jpg")
            PictureBox3.Image = gazou

        End If
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        ' Same check and close sequence as PictureBox1.
        If pasuwado = 1 And zikan = 1 Then
            Form1.Button1.PerformClick()
            Form1.ContextMenuStrip1.Enabled = True
            Form1.PictureBox2.Enabled = True
            Me.Close()
            detsetup.Close()
        Else
            MsgBox("パスワードか時間が設定されていません。")

        End If
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub setup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The bitmask test records the point whenever the left button is among the buttons
        ' pressed.
        If (e.Button And System.Windows.Forms.MouseButtons.Left) = System.Windows.Forms.MouseButtons.Left Then
            mousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub setup_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        If (e.Button And System.Windows.Forms.MouseButtons.Left) = System.Windows.Forms.MouseButtons.Left Then
            ' For example, pressing at (10,5) and moving to (14,5) shifts the form 4 pixels right.
            ' Since the form follows the cursor, later events stay near mousePoint.
            Me.Left += (e.X - mousePoint.X)
            Me.Top += (e.Y - mousePoint.Y)
        End If
    End Sub

End Class
