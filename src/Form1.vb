''' <summary>
''' Loads a text file into TextBox1 and saves it back, either as plain text or with each line passed
''' separately through Crypto using the CryptoKey constant. The two Laden handlers call Read_File,
''' and the two Speichern handlers call Save_File, with a flag choosing encryption. fn carries the
''' last loaded path from the load handlers to the save dialogs.
''' </summary>
Public Class Form1
    Private Const CryptoKey As String = "<CRYPTO_KEY>"
    ''' <summary>
    ''' Set only after Read_File returns, so a failed read keeps the previous name; stays Nothing
    ''' until a load succeeds.
    ''' </summary>
    Dim fn As String

    Private Sub LadenToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles LadenToolStripMenuItem1.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Read_File(OpenFileDialog1.FileName, False)
            fn = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub LadenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LadenToolStripMenuItem.Click
        ' The filter stays on the shared dialog, so a later plain load also shows it.
        OpenFileDialog1.Filter = "CFG-Dateien (*.cfg)|*.cfg|Alle Dateien (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Read_File(OpenFileDialog1.FileName, True)
            fn = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Read_File(filename As String, Crypted As Boolean)
        Dim objReader As System.IO.StreamReader
        ' Opened before the Try, so an open failure reaches the caller with nothing to close.
        objReader = IO.File.OpenText(filename)
        TextBox1.Text = ""
        Dim line As String = Nothing
        Dim j As Integer = 0
        Try
            Do While objReader.Peek() <> -1
                ' Read a line in the text file and write it into the textbox
                line = objReader.ReadLine()
                ' Blank lines stay in a plain file; in an encrypted file they hold no text and are skipped.
                If Crypted = False OrElse line <> Nothing Then
                    ' Decrypt line if requested
                    If Crypted = True Then
                        ' Each line is its own ciphertext, matching Save_File, which encrypts line
                        ' by line.
                        line = Crypto.DecryptText(line, CryptoKey)
                    End If
                    ' Add linebreak
                    If j > 0 Then
                        TextBox1.AppendText(vbCrLf)
                    End If
                    ' j counts the lines already shown, so a break goes only between lines.
                    j = j + 1
                    TextBox1.AppendText(line)
                End If
            Loop
        Finally
            ' Close open text-file, also when a line can't be decrypted
            objReader.Close()
        End Try
    End Sub

    Private Sub SpeichernToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SpeichernToolStripMenuItem1.Click
        ' Offers the last loaded path; the user may save a plain file encrypted, or the reverse.
        SaveFileDialog1.FileName = fn
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Save_File(SaveFileDialog1.FileName, False)
        End If
    End Sub

    Private Sub SpeichernToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpeichernToolStripMenuItem.Click
        SaveFileDialog1.FileName = fn
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Save_File(SaveFileDialog1.FileName, True)
        End If
    End Sub

    Private Sub Save_File(Filename As String, Crypted As Boolean)
        Dim objWriter As IO.StreamWriter
        Dim tmp As String
        ' False overwrites rather than appends.
        objWriter = My.Computer.FileSystem.OpenTextFileWriter(Filename, False)
        ' An empty textbox has no lines, so the file is left empty.
        For i As Integer = 0 To TextBox1.Lines.Count - 1
            tmp = TextBox1.Lines(i)
            If Crypted = True Then
                tmp = Crypto.EncryptText(tmp, CryptoKey)
            End If
            ' WriteLine ends every line with a break, and Read_File stops at end of stream, so no
            ' extra blank line appears on reload.
            objWriter.WriteLine(tmp)
        Next
        objWriter.Close()
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BeendenToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
