Imports QikPass.modCommon

''' <summary>
''' Checks the generated password against the loaded word list: its length, its digits, its letter
''' order, the dictionary chosen, what Cancel leaves unchanged, the clipboard copy, and the
''' list-building helpers.
''' </summary>
Public Class PasswordGeneratorTests

    ''' <summary>
    ''' Show rather than ShowDialog, so the test keeps control and clicks the generator's toolbar
    ''' itself.
    ''' </summary>
    Private Shared Function NewGenerator() As PWDGenerate
        Dim generator As New PWDGenerate()
        generator.Show()
        Return generator
    End Function

    ''' <summary>
    ''' Posted before tsbOptions is clicked, since the Options dialog is modal; pressOk picks OK,
    ''' which applies the choices, or Cancel.
    ''' </summary>
    Private Shared Sub ChooseOptions(ByVal generator As PWDGenerate, ByVal choose As Action(Of Options), Optional ByVal pressOk As Boolean = True)
        Ui.WhenOpen(Of Options)(Sub(dialog)
                                    choose(dialog)
                                    If pressOk Then dialog.OK_Button.PerformClick() Else dialog.Cancel_Button.PerformClick()
                                End Sub)
        generator.tsbOptions.PerformClick()
    End Sub

    Private Shared Function Generate(ByVal generator As PWDGenerate) As String
        generator.tsbPassword.PerformClick()
        Return generator.txtPassword.Text
    End Function

    ''' <summary>
    ''' True where two different words of the loaded list, joined, give the password once both are
    ''' passed through spelling.
    ''' </summary>
    Private Shared Function IsTwoWords(ByVal password As String, Optional ByVal spelling As Func(Of String, String) = Nothing) As Boolean
        ' With no spelling given, the letters must match exactly.
        If spelling Is Nothing Then spelling = Function(s) s
        ' PWDGenerate.WordList is read as shared state, so it reflects whichever dictionary was
        ' last loaded.
        Dim words As List(Of String) = PWDGenerate.WordList
        ' Pairs are compared as values, so a word is never paired with itself; the length check
        ' rules out most pairs before any joining. For example, with star and ship, starship
        ' matches, and with a sorting spelling tsarpihs matches too.
        Return words.Any(Function(first) words.Any(Function(second) first <> second AndAlso
                             first.Length + second.Length = password.Length AndAlso spelling(first & second) = spelling(password)))
    End Function

    <Fact>
    Public Sub GeneratesEightLettersFromTwoWordsAtTheDefaults()
        Ui.Run(Sub()
                   Using generator As PWDGenerate = NewGenerator()
                       Dim password As String = Generate(generator)
                       ' The default length is eight letters made from two words.
                       Assert.Equal(8, password.Length)
                       Assert.True(IsTwoWords(password), password)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub NumbersAndReorderKeepTheWordsLetters()
        Ui.Run(Sub()
                   Using generator As PWDGenerate = NewGenerator()
                       ChooseOptions(generator, Sub(dialog) dialog.chbPWDNumbered.Checked = True)
                       Dim numbered As String = Generate(generator)
                       ' Numbering adds two digits to the eight letters, giving ten characters,
                       ' and both ends stay letters.
                       Assert.Equal(10, numbered.Length)
                       Assert.Equal(2, numbered.Count(AddressOf Char.IsDigit))
                       Assert.True(Char.IsLetter(numbered.First()) AndAlso Char.IsLetter(numbered.Last()), numbered)
                       ' With the digits removed, the remaining letters must still be two joined
                       ' words.
                       Assert.True(IsTwoWords(New String(numbered.Where(AddressOf Char.IsLetter).ToArray())), numbered)

                       ' Both boxes are set in one OK, so numbering is off while reordering is
                       ' tested.
                       ChooseOptions(generator, Sub(dialog)
                                                    dialog.chbPWDNumbered.Checked = False
                                                    dialog.chbPWDReOrder.Checked = True
                                                End Sub)
                       Dim reordered As String = Generate(generator)
                       Assert.Equal(8, reordered.Length)
                       ' Reordering mixes the letters of the two words, so the check compares
                       ' sorted letters.
                       Assert.True(IsTwoWords(reordered, Function(s) New String(s.OrderBy(Function(c) c).ToArray())), reordered)
                   End Using
               End Sub)
    End Sub

    <Theory>
    <InlineData("dictionaryUS", 26)>
    <InlineData("dictionaryUK", 22)>
    Public Sub KeepsTheChosenLengthWithTheChosenDictionary(ByVal dictionary As String, ByVal longestWord As Integer)
        Ui.Run(Sub()
                   Using generator As PWDGenerate = NewGenerator()
                       ChooseOptions(generator, Sub(dialog)
                                                    ' A length of 36 is longer than any single word in
                                                    ' either list (26 for US, 22 for UK), so the two
                                                    ' words must share it, for example 14 and 22 letters
                                                    ' from the UK list.
                                                    dialog.comboPWDLen.SelectedItem = 36
                                                    dialog.comboDictionary.SelectedItem = dictionary
                                                End Sub)
                       ' After OK, WordList already holds the chosen dictionary.
                       Assert.Equal(longestWord, PWDGenerate.WordList.Max(Function(word) word.Length))
                       Dim password As String = Generate(generator)
                       Assert.Equal(36, password.Length)
                       Assert.True(IsTwoWords(password), password)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelLeavesEverySettingAsItWas()
        Ui.Run(Sub()
                   Using generator As PWDGenerate = NewGenerator()
                       ChooseOptions(generator, Sub(dialog)
                                                    dialog.comboPWDLen.SelectedItem = 20
                                                    dialog.comboDictionary.SelectedItem = "dictionaryUK"
                                                    dialog.chbPWDNumbered.Checked = True
                                                    dialog.chbPWDReOrder.Checked = True
                                                End Sub, pressOk:=False)
                       ' These are the starting values that Ui.Run set, unchanged after Cancel.
                       Assert.Equal("dictionaryUS", customDictionary)
                       Assert.False(PWDNumberedFlag)
                       Assert.False(PWDReOrderFlag)
                       ' A longest word of 26 means the US list is still the one in use.
                       Assert.Equal(26, PWDGenerate.WordList.Max(Function(word) word.Length))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub OkWithoutChoosingADictionaryStillGenerates()
        Ui.Run(Sub()
                   Using generator As PWDGenerate = NewGenerator()
                       ChooseOptions(generator, Sub(dialog)
                                                End Sub)
                       Assert.Equal(8, Generate(generator).Length)
                   End Using
               End Sub, seconds:=20)
    End Sub

    <Fact>
    Public Sub CopiesTheBoxToTheClipboardUnlessItIsEmpty()
        Ui.Run(Sub()
                   Using generator As PWDGenerate = NewGenerator()
                       Clipboard.SetText("kept")
                       ' With the box still empty, copying leaves the clipboard as it was.
                       generator.tsbClipboard.PerformClick()
                       Assert.Equal("kept", Clipboard.GetText())

                       Dim password As String = Generate(generator)
                       generator.tsbClipboard.PerformClick()
                       Assert.Equal(password, Clipboard.GetText())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub WordListRules()
        Ui.Run(Sub()
                   Dim maker As New PasswordMaker()
                   ' The text starts with a line break; the test expects that empty first entry to
                   ' be skipped and the last word, which has no line break after it, to be left
                   ' out.
                   PWDGenerate.pwdDictionary = vbCrLf & "ab" & vbCrLf & "cd" & vbCrLf & "ef"
                   Assert.Equal({"ab", "cd"}, maker.LoadWordList())

                   ' Only words of exactly the given length are kept: de (2) and jklm (4) are
                   ' dropped.
                   Assert.Equal({"abc", "ghi"}, maker.makeWordList(New List(Of String) From {"abc", "de", "ghi", "jklm"}, 3))

                   Dim text As String = vbCrLf & "star" & vbCrLf & "ship" & vbCrLf
                   ' Compressing and then decompressing must give back the text exactly, including
                   ' its leading and trailing line breaks.
                   Assert.Equal(text, PWDGenerate.Decompress(PWDGenerate.Compress(text)))
               End Sub)
    End Sub
End Class
