''' <summary>
''' Drives Form1 without user input: the private Save_File and Read_File run by reflection on
''' temporary files, the application object builds the main form, and the exit menu item is clicked.
''' Both save modes must keep blank lines.
''' </summary>
Public Class Form1Tests
    ' Read_File and Save_File are private, and their menu handlers open modal dialogs.
    Private Shared Sub CallFileMethod(form As Form1, name As String, path As String, crypted As Boolean)
        ' The arguments go in by position, so the method must take a String and then a Boolean; an
        ' unknown name makes GetMethod return Nothing and Invoke throw.
        GetType(Form1).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {path, crypted})
    End Sub

    <Fact>
    Public Sub StartOpensMainFormWithIcon()
        ' The True argument lets Activator use a constructor that is not public.
        Dim app As Object = Activator.CreateInstance(GetType(Form1).Assembly.GetType("CryptoEditor.My.MyApplication"), True)
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        ' MainForm is only set once OnCreateMainForm has run.
        Dim form As Form1 = app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        form.Show()
        Assert.True(form.Visible)
        Assert.NotNull(form.Icon)
        form.Close()
    End Sub

    <Fact>
    Public Sub PlainSaveAndLoadKeepsBlankLines()
        Dim path As String = IO.Path.GetTempFileName()
        Using form As New Form1()
            form.TextBox1.Text = "erste Zeile" & vbCrLf & vbCrLf & "zweite Zeile"
            CallFileMethod(form, "Save_File", path, False)
            ' Splitting the CRLF text gives three lines, the middle one empty.
            Assert.Equal({"erste Zeile", "", "zweite Zeile"}, IO.File.ReadAllLines(path))
            form.TextBox1.Text = "alt"
            CallFileMethod(form, "Read_File", path, False)
            Assert.Equal("erste Zeile" & vbCrLf & vbCrLf & "zweite Zeile", form.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EncryptedSaveAndLoadGivesTextBack()
        Dim path As String = IO.Path.GetTempFileName()
        Dim text As String = "Grüße aus Köln" & vbCrLf & vbCrLf & "Maß=1"
        Using form As New Form1()
            form.TextBox1.Text = text
            CallFileMethod(form, "Save_File", path, True)
            Dim lines As String() = IO.File.ReadAllLines(path)
            ' Each text line is encrypted on its own, the blank one too, so there is one cipher
            ' line per text line.
            Assert.Equal(3, lines.Length)
            ' The empty string is in the list, so a blank line must not be written as a blank line
            ' either.
            Assert.All(lines, Sub(line) Assert.DoesNotContain(line, {"Grüße aus Köln", "", "Maß=1"}))
            form.TextBox1.Text = ""
            CallFileMethod(form, "Read_File", path, True)
            Assert.Equal(text, form.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BeendenClosesTheForm()
        Dim form As New Form1()
        form.Show()
        form.BeendenToolStripMenuItem.PerformClick()
        ' Closing a form opened with Show disposes it.
        Assert.True(form.IsDisposed)
    End Sub
End Class
