Imports System.IO
Imports System.IO.Compression
Public Class PWDGenerate
    Public Shared WordList As List(Of String)
    Public Shared pwdDictionary, strStartupPath As String

    Private Sub tsbOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbOptions.Click
        ' Settings change only when the dialog returns OK; customDictionary also picks the
        ' word-length limit used by Generate and the word list that loadDictionary reads.
        If (Options.ShowDialog = Windows.Forms.DialogResult.OK) Then
            customDictionary = Options.comboDictionary.SelectedItem
            PWDLength = Options.comboPWDLen.SelectedItem
            PWDNumberedFlag = Options.chbPWDNumbered.Checked
            PWDReOrderFlag = Options.chbPWDReOrder.Checked
            loadDictionary()
            'sets settings as defined in option, dictionary to be used for password, length of password
        End If

    End Sub

    Private Sub tsbPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPassword.Click
        'generate the password
        Dim passwordGen As New PasswordMaker
        ' Generate reads the length from Options.comboPWDLen, which form Load fills.
        txtPassword.Text = passwordGen.Generate(WordList)
        PWDGenerated = txtPassword.Text
    End Sub

    Private Sub tsbClipboard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClipboard.Click
        ' Clipboard.SetText rejects an empty string, so an empty box leaves the clipboard as it
        ' was.
        If Not String.Equals(txtPassword.Text, "") Then
            Clipboard.SetText(txtPassword.Text)
            'must be called within [STAThread]    
        End If
    End Sub

    Public Event PasswordUpdated As PasswordUpdateHandler
#Region "Dictionary Input Section"
    Private Function LoadFileWord(ByVal Filename As String) As List(Of String)
        'Declare variables
        Dim delimiter As String
        Dim pas, strPosition, strPositionSpace, PWDPosition As Integer
        Dim fieldsText() As String
        Dim dictPath As String = ""
        Dim wrds As String
        wrds = ""
        pas = 0
        strPosition = 0
        strPositionSpace = 0
        PWDPosition = 0
        'list to hold all words from dictionary file
        Dim words As New System.Collections.Generic.List(Of String)
        'Check file exists
        If My.Computer.FileSystem.FileExists(Filename) Then
            delimiter = ","
            'reading each line, putting each delimited word in csv in the list
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(Filename)
                MyReader.SetDelimiters(delimiter)
                While MyReader.EndOfData = False
                    fieldsText = MyReader.ReadFields()
                    For Each currentField As String In fieldsText
                        words.Add(currentField)
                    Next
                End While
            End Using

            'now read words list and make a big string of all the words for the password component
            'a carriage return and line feed ends each word
            For pas = 0 To words.Count - 1
                strPosition = InStr(words(pas), "�", CompareMethod.Binary)
                strPositionSpace = InStr(words(pas), " ", CompareMethod.Binary)
                ' This word and every entry after it are left out of dict.txt.
                If words(pas) = "abampere" Then
                    Exit For
                End If
                If strPosition = 0 And strPositionSpace = 0 And PWDPosition = 0 Then 'looking for the odd character or a space in word
                    wrds = wrds + words(pas) + vbCrLf
                End If
            Next
            dictPath = desktopPath + "\dictionary\dict.txt"
            ' The True argument appends, so each call adds to dict.txt instead of replacing it.
            My.Computer.FileSystem.WriteAllText(dictPath, wrds, True) 'writes to dict.txt file
        Else
            Throw New Exception(Filename + " doesn't Exist!")
            'file not found in directory where program runs
        End If
        ' The returned list holds every field read, including those left out of dict.txt.
        Return words
    End Function
    Public Shared Function ReverseString(ByRef inputStr As String) As String
        ' Check for null or empty string.
        If String.IsNullOrEmpty(inputStr) Then
            Return String.Empty
        End If
        ' Convert string to char array.
        Dim tempArray As Char() = inputStr.ToCharArray()
        ' Reverse array.
        Array.Reverse(tempArray)
        ' Build new string.
        Return New String(tempArray)
    End Function

    ''' <summary>
    ''' Output is a 4-byte uncompressed UTF-8 length in BitConverter byte order, then the gzip data,
    ''' all as Base64; for "abc" the header holds 3.
    ''' </summary>
    Public Shared Function Compress(ByVal text As String) As String
        Dim buffer As Byte() = System.Text.Encoding.UTF8.GetBytes(text)
        Dim ms As New MemoryStream()
        ' leaveOpen is True so ms survives closing the GZipStream, and closing is what writes the
        ' last gzip bytes, so ms is read only after End Using.
        Using zip As New GZipStream(ms, CompressionMode.Compress, True)
            zip.Write(buffer, 0, buffer.Length)
        End Using

        ms.Position = 0
        Dim outStream As New MemoryStream()

        ' VB array bounds are upper indices, so this holds exactly ms.Length bytes and gzBuffer
        ' below holds four more for the header.
        Dim compressed As Byte() = New Byte(CInt(ms.Length - 1)) {}
        ms.Read(compressed, 0, compressed.Length)

        Dim gzBuffer As Byte() = New Byte(compressed.Length + 3) {}
        System.Buffer.BlockCopy(compressed, 0, gzBuffer, 4, compressed.Length)
        System.Buffer.BlockCopy(BitConverter.GetBytes(buffer.Length), 0, gzBuffer, 0, 4)
        Return Convert.ToBase64String(gzBuffer)
    End Function
    ''' <summary>
    ''' Input must have the layout written by Compress; the stored length sizes the output buffer.
    ''' </summary>
    Public Shared Function Decompress(ByVal compressedText As String) As String
        Dim gzBuffer As Byte() = Convert.FromBase64String(compressedText)
        Using ms As New MemoryStream()
            Dim msgLength As Long = BitConverter.ToInt32(gzBuffer, 0)
            ms.Write(gzBuffer, 4, gzBuffer.Length - 4)

            Dim buffer As Byte() = New Byte(CInt(msgLength - 1)) {}

            ms.Position = 0
            Dim offset, count As Integer
            Using zip As New GZipStream(ms, CompressionMode.Decompress)
                ' Read may return fewer bytes than asked, so it repeats until the data ends.
                Do
                    count = zip.Read(buffer, offset, buffer.Length - offset)
                    offset += count
                Loop While count > 0
            End Using

            Return System.Text.Encoding.UTF8.GetString(buffer)
        End Using
    End Function

#End Region
#Region "Load Form"
    Private Sub PWDGenerate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Lengths are added only on the first load, so reopening the form does not list them
        ' twice.
        If Not dictionaryLoadedFlag Then ' want to load dictionary into memory once only for duration of calling host window
            ' Every length from 3 to 36 can be split into two words within the per-dictionary
            ' limits used in PasswordMaker.Generate.
            For i As Integer = 3 To 36 Step 1
                Options.comboPWDLen.Items.Add(i)
            Next
            Options.comboPWDLen.SelectedItem = 8
            Options.comboDictionary.SelectedItem = customDictionary

            loadDictionary()
            dictionaryLoadedFlag = True
        End If
    End Sub
    Public Sub loadDictionary()
        'loads the dictionary
        Dim path As String = ""
        Dim compressedDictionary As String = ""
        Dim clearDictionary As String = ""
        Dim pwdGen As PasswordMaker
        strStartupPath = Application.StartupPath
        ' The word file sits beside the executable, named after the chosen dictionary with a .tzt
        ' extension, such as dictionaryUS.tzt.
        path = strStartupPath & "\" & customDictionary & ".tzt"
        'the dictionary file is compressed, so it is decompressed before use
        compressedDictionary = My.Computer.FileSystem.ReadAllText(path)
        ' pwdDictionary has to be set before LoadWordList runs, because that method reads this
        ' shared field rather than taking an argument.
        pwdDictionary = Decompress(compressedDictionary)
        pwdGen = New PasswordMaker
        WordList = pwdGen.LoadWordList
    End Sub

    Private Sub btnAccept_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAccept.Click

        Dim pwdData As String = txtPassword.Text
        Dim pwdArgs As PasswordUpdateEventArgs = New PasswordUpdateEventArgs(pwdData)
        ' Subscribers get the box text as it stands, including any edits; the form is then
        ' disposed, so a new instance is needed to show it again.
        RaiseEvent PasswordUpdated(Me, pwdArgs)
        Me.Dispose()
    End Sub

#End Region

    Private Sub PWDGenerate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Public Delegate Sub PasswordUpdateHandler(ByVal sender As Object, ByVal e As PasswordUpdateEventArgs)

End Class
