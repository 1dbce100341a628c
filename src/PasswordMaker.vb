Public Class PasswordMaker
#Region "word list generator"
    Private Shared ReadOnly secureRandom As New System.Security.Cryptography.RNGCryptoServiceProvider()

    Private Shared Function SecureNext(ByVal minValue As Integer, ByVal maxValue As Integer) As Integer
        'random number from minValue up to but not including maxValue
        If maxValue <= minValue Then
            Return minValue
        End If
        Dim range As Long = CLng(maxValue) - minValue
        ' Rejection sampling keeps every result equally likely: for range 10, 2^32 mod 10 is 6, so
        ' limit is 4294967289 and the 4294967290 accepted values split evenly into 10 groups.
        Dim limit As Long = CLng(UInteger.MaxValue) - ((CLng(UInteger.MaxValue) + 1) Mod range)
        Dim bytes(3) As Byte
        Dim value As UInteger
        Do
            secureRandom.GetBytes(bytes)
            value = BitConverter.ToUInt32(bytes, 0)
        Loop While value > limit
        Return CInt(minValue + (value Mod range))
    End Function

    'PWDPortion1 is the number of letters in the first dictionary word used
    'PWDPortion2 is the number of letters in the second dictionary word used
    'PWDPortion = length of password, divided into word 1 and word 2 of length PWDPortion1, PWDPortion2
    Public Function Generate(ByVal WordList As List(Of String)) As String
        'function generates the password from two words whose lengths add up to the password length
        Dim PWDPortion
        Dim PWDPortion1, PWDPortion2 As Integer
        Dim rndValue As Integer
        Dim wordList1 As List(Of String)
        Dim word1 As String = ""
        Dim word2 As String = ""
        Dim wordList2 As List(Of String)
        PWDPortion2 = 0
        PWDLength = Options.comboPWDLen.SelectedItem
        PWDPortion = PWDLength
        'get initial word
        word1 = GetWord(WordList)
        Do
            'get a word from the list
            word2 = GetWord(WordList)
            'got the first word
        Loop While String.Equals(word1, word2)

        ' For any other dictionary name no split is made and both portions stay 0.
        If customDictionary = "dictionaryUS" Then
            Do
                ' PWDPortion1 falls in 1 to PWDPortion - 1, so both words get at least one letter;
                ' draws repeat until neither part exceeds the dictionary's cap, so length 36 with
                ' dictionaryUS keeps 10 to 26.
                PWDPortion1 = SecureNext(1, PWDPortion)
                PWDPortion2 = PWDPortion - PWDPortion1
            Loop While PWDPortion1 > 26 Or PWDPortion2 > 26
        ElseIf customDictionary = "dictionaryUK" Then
            Do
                PWDPortion1 = SecureNext(1, PWDPortion)
                PWDPortion2 = PWDPortion - PWDPortion1
            Loop While PWDPortion1 > 22 Or PWDPortion2 > 22
        End If
        'first word
        wordList1 = makeWordList(WordList, PWDPortion1)
        word1 = GetWord(wordList1)
        'second word
        wordList2 = makeWordList(WordList, PWDPortion2)
        ' Redraws until the second word differs; if wordList2 holds only word1 this never ends.
        Do
            'get a word from the list
            word2 = GetWord(wordList2)
            'got the first word
        Loop While String.Equals(word1, word2)

        'create a random number
        rndValue = SecureNext(0, 99)

        Return OrderWords(word1, word2, rndValue)
    End Function
    ''' <summary>
    ''' Only the first letter ends up upper case, so "sTAR" becomes "Star".
    ''' </summary>
    Private Function Mixedcase(ByVal Word As String) As String
        'variable Word is what we are going to modify
        'we want capitals and small letters in our words
        If Word.Length = 0 Then
            Return Word
        ElseIf Word.Length = 1 Then
            Return UCase(Word)
        Else
            Return Word.Substring(0, 1).ToUpper + Word.Substring(1).ToLower
            'To capitalize first letter only - substring makes from first letter to end of word
        End If
    End Function
    ''' <summary>
    ''' Words are taken between consecutive CRLF pairs starting from the third character, so the
    ''' text has the form CRLF word CRLF word CRLF; CRLF ab CRLF cd CRLF gives ab and cd, and text
    ''' after the last CRLF is dropped.
    ''' </summary>
    Public Function LoadWordList() As List(Of String)
        'proto type to get words from pwdDictionary and put in a list
        Dim strWord_Line As String = ""
        Dim lngLocation_CRLF As Long
        Dim lngLocation_Pointer As Long
        lngLocation_CRLF = 0
        lngLocation_Pointer = 0
        Dim wordList As New System.Collections.Generic.List(Of String)
        lngLocation_CRLF = 1
        Do Until lngLocation_CRLF = 0
            lngLocation_Pointer = lngLocation_CRLF
            lngLocation_CRLF = InStr(CInt(lngLocation_Pointer + 1), PWDGenerate.pwdDictionary, vbCrLf, CompareMethod.Binary)
            If lngLocation_CRLF = 0 Then
                Exit Do
            End If
            ' The start is two past the previous CRLF to skip both its characters, and the length
            ' stops before the next CRLF.
            strWord_Line = Mid(PWDGenerate.pwdDictionary, CInt(lngLocation_Pointer + 2), CInt(lngLocation_CRLF - lngLocation_Pointer - 2)) 'length of record
            wordList.Add(strWord_Line)
        Loop
        Return wordList
    End Function
    Private Function GetWord(ByVal WordList As List(Of String)) As String
        'gets a random word from the list of words in the dictionary we loaded into memory
        On Error Resume Next
        Dim rndValue As Integer
        'get a random number
        rndValue = SecureNext(0, WordList.Count)
        Return WordList.Item(rndValue)
    End Function
#End Region
    ''' <summary>
    ''' With numbers on, "star", "ship" and 7 give "07"; "0" goes after position 4 for "star0ship",
    ''' then "7" after position 6 for "star0s7hip". Each digit lands between two characters, never
    ''' first or last before reordering.
    ''' </summary>
    Private Function OrderWords(ByVal Word1 As String, ByVal Word2 As String, ByVal rndNumber As Integer) As String
        'method just takes two words, glues them together and reorders them
        Dim numberText As String = ""
        Dim firstPart As String
        Dim secondPart As String
        Dim splicedWord As String = ""
        Dim splicedLength As Integer
        Dim rndInt As Integer
        Dim rndInt2 As Integer
        firstPart = ""
        secondPart = ""
        splicedLength = 0
        'splice words together if it is just letters in a word return the words
        splicedWord = Word1 + Word2 'just two words side by side
        If Not PWDNumberedFlag Then
            If PWDReOrderFlag Then
                splicedWord = ReOrderWords(splicedWord)
            End If
            Return splicedWord
        Else
            'loop though the characters in the word and place a number in the word between
            'the first and last character
            splicedLength = Len(splicedWord)
            'so it becomes star7tship between 2 positions 5 - 6
            rndInt = SecureNext(1, splicedLength) 'random position between first letter and last letter
            firstPart = Mid(splicedWord, 1, rndInt) 'first half of word
            secondPart = Mid(splicedWord, rndInt + 1, Len(splicedWord) - rndInt)
            If Len(Convert.ToString(rndNumber)) = 1 Then
                numberText = "0" & rndNumber
            Else
                numberText = rndNumber
            End If
            'now start of spliced word + spliced number + end of spliced word
            splicedWord = firstPart & Mid(numberText, 1, 1) & secondPart
            'change the length of the spliced word
            splicedLength = Len(splicedWord)
            'go through process again to insert next number in the new length of the spliced word
            rndInt2 = SecureNext(1, splicedLength)
            firstPart = Mid(splicedWord, 1, rndInt2)
            secondPart = Mid(splicedWord, rndInt2 + 1, Len(splicedWord) - rndInt2)
            splicedWord = firstPart & Mid(numberText, 2, 1) & secondPart
            If PWDReOrderFlag Then
                splicedWord = ReOrderWords(splicedWord)
            End If
            Return splicedWord
        End If
    End Function
    ''' <summary>
    ''' Each position is swapped with a random one anywhere in the string, so length and letters are
    ''' kept while order changes.
    ''' </summary>
    Private Function ReOrderWords(ByVal inWord As String) As String
        Dim rndInt As Integer
        Dim i As Integer
        Dim tmp As Char
        Dim stringArray() As Char = inWord
        Dim correctedOrderWord As String
        For i = 0 To stringArray.Length - 1
            'random position within the string
            rndInt = SecureNext(0, stringArray.Length)

            tmp = stringArray(i)
            stringArray(i) = stringArray(rndInt)
            stringArray(rndInt) = tmp
        Next
        correctedOrderWord = New String(stringArray)
        Return correctedOrderWord
    End Function
    ''' <summary>
    ''' Keeps only words of exactly inLength characters; no match gives an empty list.
    ''' </summary>
    Public Function makeWordList(ByVal WordList As List(Of String), ByVal inLength As Integer) As List(Of String)
        'method applys lengths to word list, gets words of a particular length and puts them in to another list

        Dim _wordList As New System.Collections.Generic.List(Of String)
        For Each word In WordList
            If Len(word) = inLength Then
                _wordList.Add(word)
            End If
        Next
        Return _wordList
    End Function
End Class
