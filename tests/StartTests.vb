''' <summary>
''' Runs the whole application once from an empty registry and data folder, as a first start does. A
''' WinForms timer waits until Form1 is shown with setup open, records Form1's title and closes it,
''' which lets app.Run return. Afterwards the test checks the trial count, the two data files and
''' the Run entry.
''' </summary>
Public Class StartTests
    <Fact>
    Sub FirstStartShowsForm1CountsItMakesTheDataAndOpensSetup()
        Run(Sub()
                Dim app As New garvotro.My.MyApplication
                Dim seen As New List(Of String)
                Dim check As New Timer With {.Interval = 100, .Enabled = True}
                AddHandler check.Tick, Sub()
                                           If Forms.Form1.Visible AndAlso Opened(Of setup)() IsNot Nothing Then
                                               check.Stop()
                                               seen.Add(Forms.Form1.Text)
                                               ' FormClosing refuses any close unless this flag is
                                               ' "1", so it is set before Close.
                                               Key("Software\garvotro").SetValue("toziru", "1")
                                               Forms.Form1.Close()
                                           End If
                                       End Sub
                app.Run(New String() {})
                Assert.Equal({"garvotro"}, seen)
                ' A missing count converts to 0, so a first start stores "1".
                Assert.Equal("1", Key("Software\garvotro").GetValue("samplenumber"))
                Assert.True(IO.File.Exists(file_path & "name.txt") And IO.File.Exists(file_path & "touroku.txt"))
                Assert.Equal(Application.ExecutablePath, Key("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("garvotro"))
            End Sub)
    End Sub
End Class
