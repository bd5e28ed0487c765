Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Module modPomocneFunkcije

    ''' <summary>
    ''' Maps the date's weekday to a localized name through LoadRes, using resource IDs 379 (Monday)
    ''' to 385 (Sunday) in order. For example, a Wednesday selects ID 381. Any other value falls
    ''' through to an empty string.
    ''' </summary>
    Friend Function Dan(Datum As Date) As String
        Dim Povrat As String = ""
        Select Case Datum.DayOfWeek
            Case DayOfWeek.Monday
                Povrat = LoadRes(379, -1)
            Case DayOfWeek.Tuesday
                Povrat = LoadRes(380, -1)
            Case DayOfWeek.Wednesday
                Povrat = LoadRes(381, -1)
            Case DayOfWeek.Thursday
                Povrat = LoadRes(382, -1)
            Case DayOfWeek.Friday
                Povrat = LoadRes(383, -1)
            Case DayOfWeek.Saturday
                Povrat = LoadRes(384, -1)
            Case DayOfWeek.Sunday
                Povrat = LoadRes(385, -1)
            Case Else
                Povrat = ""
        End Select

        Return Povrat

    End Function

    ''' <summary>
    ''' Maps a month number to its localized name through LoadRes, where month 1 uses ID 387 and
    ''' month 12 uses ID 398. So the ID is 386 plus the month, and March gives 389. Numbers outside
    ''' 1 to 12, including 0, return an empty string instead of raising an error.
    ''' </summary>
    Friend Function Mjesec(UlazniMjesec As Integer) As String
        Dim Povrat As String = ""
        Select Case UlazniMjesec
            Case 1
                Povrat = LoadRes(387, -1)
            Case 2
                Povrat = LoadRes(388, -1)
            Case 3
                Povrat = LoadRes(389, -1)
            Case 4
                Povrat = LoadRes(390, -1)
            Case 5
                Povrat = LoadRes(391, -1)
            Case 6
                Povrat = LoadRes(392, -1)
            Case 7
                Povrat = LoadRes(393, -1)
            Case 8
                Povrat = LoadRes(394, -1)
            Case 9
                Povrat = LoadRes(395, -1)
            Case 10
                Povrat = LoadRes(396, -1)
            Case 11
                Povrat = LoadRes(397, -1)
            Case 12
                Povrat = LoadRes(398, -1)
            Case Else
                Povrat = ""
        End Select

        Return Povrat

    End Function

    ''' <summary>
    ''' ErrorMessage, WarningMessage and OKMessage differ only in the icon and the title suffix.
    ''' Each shows a modal box with a single OK button, and the caller waits until it is closed.
    ''' </summary>
    Friend Sub ErrorMessage(err_msg As String)
        MsgBox(err_msg, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "FMS.Sys - Error")
    End Sub

    Friend Sub WarningMessage(err_msg As String)
        MsgBox(err_msg, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "FMS.Sys - Warning")
    End Sub

    Friend Sub OKMessage(err_msg As String)
        MsgBox(err_msg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "FMS.Sys - Confirmation")
    End Sub

    ''' <summary>
    ''' Formats one line of a bulleted message by dropping the last character of the input, adding
    ''' an indent and dash in front, and ending the line with CRLF. For example, "Name," becomes "
    ''' - Name" followed by CRLF. An empty input, or Nothing, which VB compares equal to "", yields
    ''' just CRLF. A one-character input yields the bare "  - " prefix.
    ''' </summary>
    Friend Function MM(Ulaz As String) As String
        Dim Povrat As String = ""
        If Ulaz = "" Then
            Povrat = vbCrLf
        Else
            Povrat = "  - " & Ulaz.Substring(0, Ulaz.Length - 1) & vbCrLf
        End If

        Return Povrat

    End Function

    ''' <summary>
    ''' Puts the localized heading from resource 105 and a colon on its own line above the already
    ''' built list text. It is meant to sit above lines produced by MM. An empty list returns only
    ''' CRLF, so no heading is shown when there is nothing to report.
    ''' </summary>
    Friend Function MME(Ulaz As String) As String
        Dim Povrat As String = ""
        If Ulaz = "" Then
            Povrat = vbCrLf
        Else
            Povrat = LoadRes(105, -1) & ":" & vbCrLf & Ulaz
        End If

        Return Povrat

    End Function

    Friend Function IsValidEmailAddress(ByRef AddressString As String) As Boolean
        Dim Povrat As Boolean = False
        Dim TestString As String
        Dim AtPos As Short
        TestString = Trim(AddressString)

        If Len(TestString) > 0 Then
            AtPos = InStr(TestString, "@")
            If AtPos > 1 Then
                ' Searches again starting just after the first "@". Zero means no second "@"
                ' exists.
                If InStr(AtPos + 1, TestString, "@") = 0 Then
                    Povrat = True
                End If
            End If
        End If

        Return Povrat
    End Function

    ''' <summary>
    ''' Appends one block of text to Errors.log in the current working directory. The True argument
    ''' opens the file in append mode, so earlier entries are kept and the file is created if it is
    ''' missing. The log's location therefore depends on the directory the process was started from.
    ''' </summary>
    Friend Sub ErrorLog(FormCaption As String, ProcedureName As String, Description As String)
        Dim outFile As New System.IO.StreamWriter(My.Computer.FileSystem.CurrentDirectory & "\Errors.log", True)
        outFile.WriteLine("***************************************************")
        outFile.WriteLine("Datum greske: " & Now())
        outFile.WriteLine("Forma: " & FormCaption)
        outFile.WriteLine("Procedura: " & ProcedureName)
        outFile.WriteLine("Opis: " & Description)
        outFile.WriteLine("---------------------------------------------------")
        outFile.Close()
    End Sub

    ''' <summary>
    ''' Appends the text to Temp.txt in the current directory exactly as given. No line break is
    ''' added, so callers must supply their own separators.
    ''' </summary>
    Friend Sub WriteLog(Description As String)
        Dim outFile As New System.IO.StreamWriter(My.Computer.FileSystem.CurrentDirectory & "\Temp.txt", True)
        outFile.Write(Description)
        outFile.Close()
    End Sub

    Friend Function fGetDateSeparator() As String
        'Returns the Short Date Separator defined in Regional settings
        Dim c As String = ""
        Dim Datum As String = ""
        Dim i As Int16

        ' Formats a fixed sample date with the regional short-date pattern, so the character
        ' between its parts is the one the system uses.
        Datum = Format("08/25/58", "Short Date")

        ' Scans at most the first five characters and stops at the first one that is not a digit.
        ' For a result such as 25.08.1958, it stops at position 3 and returns ".". If all five are
        ' digits, c keeps the fifth character.
        For i = 1 To 5
            c = Mid$(Datum, i, 1)
            If Not IsNumeric(c) Then
                Exit For
            End If
        Next

        fGetDateSeparator = c
    End Function

    ''' <summary>
    ''' Uppercases the first character and lowercases the rest. For example, "hELLO wORLD" becomes
    ''' "Hello world". An empty string gives an empty result.
    ''' </summary>
    Friend Function SCase(strUlaz As String) As String
        'Sentence case
        Dim strTemp As String = ""
        If Not IsDBNull(strUlaz) Then
            strTemp = UCase(Mid$(strUlaz, 1, 1))
            SCase = strTemp
            strTemp = LCase(Mid$(strUlaz, 2, Len(strUlaz)))
            SCase = SCase & strTemp
        End If
    End Function

    ''' <summary>
    ''' Builds the result one character at a time. Everything is lowercased except the first
    ''' character and the first non-space character after any run of spaces. For example, "ana
    ''' MARIJA" becomes "Ana  Marija". Characters after other separators, such as hyphens, stay
    ''' lowercase.
    ''' </summary>
    Friend Function SWCase(strUlaz As String) As String
        'Sentence within case
        Dim lngLen As Integer
        Dim intPos As Integer
        Dim strNovi As String = ""
        Dim strTemp As String
        Dim bolFlag As Boolean

        bolFlag = False

        lngLen = strUlaz.Length
        If lngLen = 0 Then
            strNovi = ""
        Else
            For intPos = 0 To strUlaz.Length - 1
                strTemp = strUlaz.Substring(intPos, 1)
                strTemp = LCase(strTemp)
                If intPos = 0 Then
                    strTemp = UCase(strTemp)
                ElseIf strTemp = " " Then
                    bolFlag = True
                ElseIf bolFlag Then
                    strTemp = UCase(strTemp)
                    bolFlag = False
                End If
                strNovi = strNovi & strTemp
            Next intPos
        End If
        SWCase = strNovi
    End Function

    ''' <summary>
    ''' Plays one of the embedded sounds by name, but only when the current user's ZVUK setting is
    ''' on. Background mode returns right away without waiting for playback. Unknown names play
    ''' nothing.
    ''' </summary>
    Friend Sub Sviraj(ImeFajlaZvuka As String)
        If CurrentUser.ZVUK Then
            Try
                Select Case ImeFajlaZvuka
                    Case "IZLAZ"
                        My.Computer.Audio.Play(My.Resources.Resources.IZLAZ, AudioPlayMode.Background)
                    Case "OTKAZ"
                        My.Computer.Audio.Play(My.Resources.Resources.OTKAZ, AudioPlayMode.Background)
                    Case "STAVKA"
                        My.Computer.Audio.Play(My.Resources.Resources.STAVKA, AudioPlayMode.Background)
                    Case "KNJIZI"
                        My.Computer.Audio.Play(My.Resources.Resources.KNJIZI, AudioPlayMode.Background)
                    Case "ULAZ"
                        My.Computer.Audio.Play(My.Resources.Resources.ULAZ, AudioPlayMode.Background)
                End Select
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Encrypts the text with TripleDES in ECB mode and returns the ciphertext as uppercase hex,
    ''' two characters per byte. DecryptString reverses it, but only with the same SecretKey and the
    ''' same mode.
    ''' </summary>
    Friend Function EncryptString(ByVal InputString As String) As String

        Dim objDESprovider As TripleDESCryptoServiceProvider = New TripleDESCryptoServiceProvider()
        Dim objHashMD5 As MD5CryptoServiceProvider = New MD5CryptoServiceProvider()
        Dim objUTF8 As UTF8Encoding = New UTF8Encoding()
        Dim memStream As MemoryStream
        Dim bytestream() As Byte
        Dim cryptostream As CryptoStream
        Dim i As Integer
        Dim strResult As String
        Dim sb As StringBuilder

        ' An empty or Nothing input is replaced with "n/a" before encrypting. Decrypting such a
        ' result therefore returns "n/a", not an empty string.
        If InputString = "" Then
            InputString = "n/a"
        End If

        ' UTF-8 encoding lets any character be encrypted. DecryptString decodes with UTF-8 as
        ' well, so the two must stay in step.
        bytestream = objUTF8.GetBytes(InputString)

        ' The MD5 hash of SecretKey gives 16 bytes, which is a valid two-key TripleDES key.
        ' Characters in SecretKey outside ASCII are encoded as "?", so different keys can produce
        ' the same hash. No IV is set, and ECB mode does not use one.
        objDESprovider.Key = objHashMD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(SecretKey))
        objDESprovider.Mode = CipherMode.ECB

        memStream = New MemoryStream()
        cryptostream = New CryptoStream(memStream, objDESprovider.CreateEncryptor, CryptoStreamMode.Write)

        cryptostream.Write(bytestream, 0, bytestream.Length)
        ' FlushFinalBlock writes the padded last block. Without it, the final block would be
        ' missing from memStream. With the default PKCS7 padding, the 3-byte "n/a" becomes one
        ' 8-byte block, which is 16 hex characters.
        cryptostream.FlushFinalBlock()

        sb = New StringBuilder
        Dim byteTemp() As Byte = memStream.ToArray

        For i = 0 To UBound(byteTemp)
            sb.AppendFormat("{0:X2}", byteTemp(i))
        Next

        strResult = sb.ToString()

        EncryptString = strResult
    End Function

    ''' <summary>
    ''' Reverses EncryptString by turning hex pairs back into bytes, decrypting them with the same
    ''' MD5-derived key in ECB mode, and decoding the result as UTF-8. An empty input returns ""
    ''' right away, without decrypting.
    ''' </summary>
    Friend Function DecryptString(ByVal InputString As String) As String

        Dim objDESprovider As TripleDESCryptoServiceProvider = New TripleDESCryptoServiceProvider()
        Dim objHashMD5 As MD5CryptoServiceProvider = New MD5CryptoServiceProvider()
        Dim memStream As MemoryStream
        Dim bytestream() As Byte
        Dim cryptostream As CryptoStream = Nothing
        Dim i As Integer
        Dim strResult As String
        Dim sb As StringBuilder

        If InputString = "" Then
            Return ""
        Else

            objDESprovider.Key = objHashMD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(SecretKey))
            objDESprovider.Mode = CipherMode.ECB

            ' The input must be hex with an even length, as EncryptString produces. Each pair of
            ' characters becomes one byte, so 16 characters fill an 8-byte array.
            ReDim bytestream((InputString.Length / 2) - 1)

            For i = 0 To InputString.Length / 2 - 1
                ' Parses the pair as base 16, giving a value from 0 to 255, which ByteConverter
                ' then turns into a Byte.
                Dim x As Integer = Convert.ToInt32(InputString.Substring(i * 2, 2), 16)
                Dim _byteConverter As ComponentModel.ByteConverter = New ComponentModel.ByteConverter

                bytestream(i) = Byte.MinValue
                bytestream(i) = _byteConverter.ConvertTo(x, GetType(Byte))
            Next

            memStream = New MemoryStream
            cryptostream = New CryptoStream(memStream, objDESprovider.CreateDecryptor, CryptoStreamMode.Write)

            cryptostream.Write(bytestream, 0, bytestream.Length)
            ' FlushFinalBlock checks and strips the padding. A wrong key or damaged hex typically
            ' makes this step throw a cryptographic exception rather than return garbage.
            cryptostream.FlushFinalBlock()

            sb = New StringBuilder
            Dim byteTemp() As Byte = memStream.ToArray

            sb.Append(Encoding.UTF8.GetString(byteTemp))

            strResult = sb.ToString

            DecryptString = strResult

        End If
    End Function

    ''' <summary>
    ''' Replaces each character with its two-digit code from the Chr2Asc table, so "A" becomes "19".
    ''' A character with no entry, such as the double quote or any non-ASCII character, returns
    ''' Nothing from the Hashtable. Calling ToString on it throws, and the Catch writes "?" instead.
    ''' The same happens for every character if PopulateChr2Asc has not run yet.
    ''' </summary>
    Friend Function EncryptCode(value As String) As String
        Dim i As Integer
        Dim strEncrypted As String = ""

        For i = 0 To value.Length - 1
            Try
                strEncrypted = strEncrypted & Chr2Asc(value.Substring(i, 1)).ToString
            Catch
                strEncrypted = strEncrypted & "?"
            End Try
        Next i
        Return strEncrypted
    End Function

    ''' <summary>
    ''' Reads the input two digits at a time and looks each pair up in Asc2Chr, so "19" becomes "A".
    ''' Pairs not in the table become "?". With an odd length, the last single digit cannot be cut
    ''' as a pair and also becomes "?". PopulateAsc2Chr must have run first.
    ''' </summary>
    Friend Function DecryptCode(value As String) As String
        Dim i As Integer
        Dim Decrypted As String = ""

        For i = 0 To value.Length - 1 Step 2
            Try
                Decrypted = Decrypted & Asc2Chr(value.Substring(i, 2)).ToString
            Catch
                Decrypted = Decrypted & "?"
            End Try
        Next i
        Return Decrypted
    End Function

    ''' <summary>
    ''' Fills the shared table that DecryptCode reads, mapping each two-digit code to one printable
    ''' character. Calling it again replaces the table. The Add calls would throw if a code appeared
    ''' twice.
    ''' </summary>
    Friend Sub PopulateAsc2Chr()
        'Lookup Table Decrypt - Enter your own code page characters here
        Asc2Chr = New Hashtable
        Asc2Chr.Add("99", " ")
        Asc2Chr.Add("23", "!")
        Asc2Chr.Add("52", "#")
        Asc2Chr.Add("03", "$")
        Asc2Chr.Add("59", "%")
        Asc2Chr.Add("13", "&")
        Asc2Chr.Add("68", "'")
        Asc2Chr.Add("28", "(")
        Asc2Chr.Add("79", ")")
        Asc2Chr.Add("92", "*")
        Asc2Chr.Add("04", "+")
        Asc2Chr.Add("94", ",")
        Asc2Chr.Add("22", "-")
        Asc2Chr.Add("61", ".")
        Asc2Chr.Add("41", "/")
        Asc2Chr.Add("21", "0")
        Asc2Chr.Add("82", "1")
        Asc2Chr.Add("53", "2")
        Asc2Chr.Add("93", "3")
        Asc2Chr.Add("48", "4")
        Asc2Chr.Add("14", "5")
        Asc2Chr.Add("91", "6")
        Asc2Chr.Add("80", "7")
        Asc2Chr.Add("15", "8")
        Asc2Chr.Add("76", "9")
        Asc2Chr.Add("34", ":")
        Asc2Chr.Add("69", ";")
        Asc2Chr.Add("60", "<")
        Asc2Chr.Add("54", "=")
        Asc2Chr.Add("49", ">")
        Asc2Chr.Add("37", "?")
        Asc2Chr.Add("39", "@")
        Asc2Chr.Add("19", "A")
        Asc2Chr.Add("29", "B")
        Asc2Chr.Add("51", "C")
        Asc2Chr.Add("47", "D")
        Asc2Chr.Add("05", "E")
        Asc2Chr.Add("58", "F")
        Asc2Chr.Add("74", "G")
        Asc2Chr.Add("24", "H")
        Asc2Chr.Add("62", "I")
        Asc2Chr.Add("67", "J")
        Asc2Chr.Add("08", "K")
        Asc2Chr.Add("46", "L")
        Asc2Chr.Add("75", "M")
        Asc2Chr.Add("27", "N")
        Asc2Chr.Add("38", "O")
        Asc2Chr.Add("35", "P")
        Asc2Chr.Add("01", "Q")
        Asc2Chr.Add("32", "R")
        Asc2Chr.Add("20", "S")
        Asc2Chr.Add("66", "T")
        Asc2Chr.Add("10", "U")
        Asc2Chr.Add("85", "V")
        Asc2Chr.Add("16", "W")
        Asc2Chr.Add("42", "X")
        Asc2Chr.Add("33", "Y")
        Asc2Chr.Add("09", "Z")
        Asc2Chr.Add("70", "[")
        Asc2Chr.Add("55", "\")
        Asc2Chr.Add("86", "]")
        Asc2Chr.Add("77", "^")
        Asc2Chr.Add("50", "_")
        Asc2Chr.Add("18", "`")
        Asc2Chr.Add("73", "a")
        Asc2Chr.Add("30", "b")
        Asc2Chr.Add("83", "c")
        Asc2Chr.Add("89", "d")
        Asc2Chr.Add("63", "e")
        Asc2Chr.Add("07", "f")
        Asc2Chr.Add("45", "g")
        Asc2Chr.Add("57", "h")
        Asc2Chr.Add("06", "i")
        Asc2Chr.Add("81", "j")
        Asc2Chr.Add("12", "k")
        Asc2Chr.Add("72", "l")
        Asc2Chr.Add("90", "m")
        Asc2Chr.Add("36", "n")
        Asc2Chr.Add("88", "o")
        Asc2Chr.Add("26", "p")
        Asc2Chr.Add("65", "q")
        Asc2Chr.Add("11", "r")
        Asc2Chr.Add("87", "s")
        Asc2Chr.Add("02", "t")
        Asc2Chr.Add("84", "u")
        Asc2Chr.Add("44", "v")
        Asc2Chr.Add("78", "w")
        Asc2Chr.Add("71", "x")
        Asc2Chr.Add("17", "y")
        Asc2Chr.Add("64", "z")
        Asc2Chr.Add("43", "{")
        Asc2Chr.Add("56", "|")
        Asc2Chr.Add("31", "}")
        Asc2Chr.Add("25", "~")
    End Sub

    ''' <summary>
    ''' Fills the shared table that EncryptCode reads, with character keys and two-digit codes as
    ''' values. Lookups are case-sensitive, so "a" and "A" have different codes. Each entry must
    ''' match its partner in PopulateAsc2Chr, or decoding will not restore the original text.
    ''' </summary>
    Friend Sub PopulateChr2Asc()
        'Lookup Table Encrypt - Enter your own code page characters here
        Chr2Asc = New Hashtable
        Chr2Asc.Add(" ", "99")
        Chr2Asc.Add("!", "23")
        Chr2Asc.Add("#", "52")
        Chr2Asc.Add("$", "03")
        Chr2Asc.Add("%", "59")
        Chr2Asc.Add("&", "13")
        Chr2Asc.Add("'", "68")
        Chr2Asc.Add("(", "28")
        Chr2Asc.Add(")", "79")
        Chr2Asc.Add("*", "92")
        Chr2Asc.Add("+", "04")
        Chr2Asc.Add(",", "94")
        Chr2Asc.Add("-", "22")
        Chr2Asc.Add(".", "61")
        Chr2Asc.Add("/", "41")
        Chr2Asc.Add("0", "21")
        Chr2Asc.Add("1", "82")
        Chr2Asc.Add("2", "53")
        Chr2Asc.Add("3", "93")
        Chr2Asc.Add("4", "48")
        Chr2Asc.Add("5", "14")
        Chr2Asc.Add("6", "91")
        Chr2Asc.Add("7", "80")
        Chr2Asc.Add("8", "15")
        Chr2Asc.Add("9", "76")
        Chr2Asc.Add(":", "34")
        Chr2Asc.Add(";", "69")
        Chr2Asc.Add("<", "60")
        Chr2Asc.Add("=", "54")
        Chr2Asc.Add(">", "49")
        Chr2Asc.Add("?", "37")
        Chr2Asc.Add("@", "39")
        Chr2Asc.Add("A", "19")
        Chr2Asc.Add("B", "29")
        Chr2Asc.Add("C", "51")
        Chr2Asc.Add("D", "47")
        Chr2Asc.Add("E", "05")
        Chr2Asc.Add("F", "58")
        Chr2Asc.Add("G", "74")
        Chr2Asc.Add("H", "24")
        Chr2Asc.Add("I", "62")
        Chr2Asc.Add("J", "67")
        Chr2Asc.Add("K", "08")
        Chr2Asc.Add("L", "46")
        Chr2Asc.Add("M", "75")
        Chr2Asc.Add("N", "27")
        Chr2Asc.Add("O", "38")
        Chr2Asc.Add("P", "35")
        Chr2Asc.Add("Q", "01")
        Chr2Asc.Add("R", "32")
        Chr2Asc.Add("S", "20")
        Chr2Asc.Add("T", "66")
        Chr2Asc.Add("U", "10")
        Chr2Asc.Add("V", "85")
        Chr2Asc.Add("W", "16")
        Chr2Asc.Add("X", "42")
        Chr2Asc.Add("Y", "33")
        Chr2Asc.Add("Z", "09")
        Chr2Asc.Add("[", "70")
        Chr2Asc.Add("\", "55")
        Chr2Asc.Add("]", "86")
        Chr2Asc.Add("^", "77")
        Chr2Asc.Add("_", "50")
        Chr2Asc.Add("`", "18")
        Chr2Asc.Add("a", "73")
        Chr2Asc.Add("b", "30")
        Chr2Asc.Add("c", "83")
        Chr2Asc.Add("d", "89")
        Chr2Asc.Add("e", "63")
        Chr2Asc.Add("f", "07")
        Chr2Asc.Add("g", "45")
        Chr2Asc.Add("h", "57")
        Chr2Asc.Add("i", "06")
        Chr2Asc.Add("j", "81")
        Chr2Asc.Add("k", "12")
        Chr2Asc.Add("l", "72")
        Chr2Asc.Add("m", "90")
        Chr2Asc.Add("n", "36")
        Chr2Asc.Add("o", "88")
        Chr2Asc.Add("p", "26")
        Chr2Asc.Add("q", "65")
        Chr2Asc.Add("r", "11")
        Chr2Asc.Add("s", "87")
        Chr2Asc.Add("t", "02")
        Chr2Asc.Add("u", "84")
        Chr2Asc.Add("v", "44")
        Chr2Asc.Add("w", "78")
        Chr2Asc.Add("x", "71")
        Chr2Asc.Add("y", "17")
        Chr2Asc.Add("z", "64")
        Chr2Asc.Add("{", "43")
        Chr2Asc.Add("|", "56")
        Chr2Asc.Add("}", "31")
        Chr2Asc.Add("~", "25")
    End Sub

    ''' <summary>
    ''' Sets up the shared yes/no dialog, shows it modally, and reports the answer through the
    ''' global gYesNo: 0 for Cancel and 1 for anything else. Callers read gYesNo after the call.
    ''' </summary>
    Friend Sub ShowYesNo(Optional Tekst1 As String = "", Optional Tekst2 As String = "", Optional Title As String = "FMS.Sys")

        YesNoForm.Label1.Text = Tekst1
        YesNoForm.Label2.Text = Tekst2
        YesNoForm.Text = Title

        ' Sizes the dialog by the length of the second line. With no text the height is 112. Up to
        ' 50 characters gives 160. Longer text gives 176, and the label is enlarged to 56 so it
        ' can wrap.
        If Tekst2.Length = 0 Then
            YesNoForm.Height = 112
        ElseIf Tekst2.Length <= 50 Then
            YesNoForm.Height = 160
        ElseIf Tekst2.Length > -1 Then
            YesNoForm.Height = 176
            YesNoForm.Label2.Height = 56
        Else
            YesNoForm.Height = 192
            YesNoForm.Label2.Height = 72
        End If

        ' A first line longer than 135 characters widens the dialog to 464.
        If Tekst1.Length > 135 Then
            If Tekst1.Length > -1 Then
                YesNoForm.Width = 464
            Else
                YesNoForm.Width = 624
            End If
        End If

        YesNoForm.ShowDialog()

        If YesNoForm.DialogResult = DialogResult.Cancel Then
            gYesNo = 0
        Else
            gYesNo = 1
        End If

        ' The dialog is disposed after each use. Because YesNoForm is a default form instance, the
        ' next access creates a new form, so sizes set here do not carry over to later calls.
        YesNoForm.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the user's language to tblUsers. Language is passed as a parameter, and Nothing is
    ''' stored as an empty string. UserID is an Integer, so it is concatenated into the SQL as
    ''' digits. The connection from AppGetDB must already be open for ExecuteNonQuery to run.
    ''' </summary>
    Friend Sub UpdateJezik(ByVal UserID As Integer, ByVal Language As String)

        'Snima user-ov jezik u bazu podataka

        Dim sSQL As String
        sSQL = "UPDATE dbo.tblUsers SET Language=@Language WHERE UserID=" & UserID


        Dim SqlCmd As New SqlClient.SqlCommand(sSQL, AppGetDB)
        SqlCmd.CommandType = CommandType.Text
        SqlCmd.Parameters.AddWithValue("@Language", If(Language, ""))
        SqlCmd.ExecuteNonQuery()
        SqlCmd.Dispose()

    End Sub

    ''' <summary>
    ''' Returns one of the project's two account numbers: BrRacunSpec when Vrsta is 0, and
    ''' BrRacunLoc for any other value. An unknown ProjectID leaves the result as an empty string.
    ''' NullToPrazno converts a database null before it is assigned.
    ''' </summary>
    Friend Function CheckProjectRacun(ByVal ProjectID As Integer, ByVal Vrsta As Integer) As String

        Dim Povrat As String = ""

        Dim sSQL As String = "SELECT BrRacunSpec, BrRacunLoc FROM dbo.tblProjects WHERE ProjectID=" & ProjectID
        Dim SqlCmd As New SqlClient.SqlCommand(sSQL, AppGetDB)
        Dim SqlRead As SqlClient.SqlDataReader = SqlCmd.ExecuteReader
        ' Disposing the command does not close the reader, so reading can continue. The reader
        ' still holds the connection until the Close below, which must run before the connection
        ' is used again.
        SqlCmd.Dispose()

        While SqlRead.Read

            If Vrsta = 0 Then
                Povrat = NullToPrazno(SqlRead.Item("BrRacunSpec"))
            Else
                Povrat = NullToPrazno(SqlRead.Item("BrRacunLoc"))
            End If

        End While

        SqlRead.Close()

        Return Povrat

    End Function

    ''' <summary>
    ''' Looks up the order type by ID and returns its English name when the current user's language
    ''' is exactly "English", otherwise its local name. An empty result tells the caller that no
    ''' such type exists. If several rows matched, the last one read would win.
    ''' </summary>
    Friend Function CheckVN(ByVal VN As String) As String

        'Provjerava postoji li VN kakav je korisnik unio

        Dim Povrat As String = ""
        Dim sSQL As String = "SELECT * FROM dbo.tblVrsteNaloga WHERE VNID=@VN"
        Dim SqlCmd As New SqlClient.SqlCommand(sSQL, AppGetDB)
        SqlCmd.Parameters.AddWithValue("@VN", If(VN, ""))
        Dim SqlRead As SqlClient.SqlDataReader = SqlCmd.ExecuteReader
        SqlCmd.Dispose()

        While SqlRead.Read
            If UserStuff.CurrentUser.Language = "English" Then
                Povrat = NullToPrazno(SqlRead.Item("VNEng"))
            Else
                Povrat = NullToPrazno(SqlRead.Item("VNLoc"))
            End If
        End While

        SqlRead.Close()

        Return Povrat
    End Function

    ''' <summary>
    ''' Returns the project's PosebnoTroskovi value after NullToNula, or "0" when no project
    ''' matches.
    ''' </summary>
    Friend Function CheckPosebnoTroskovi(ByVal ProjectID As String) As String

        Dim Povrat As String = "0"
        ' An empty ID is replaced with "-1", so the parameter still holds a numeric value. The
        ' lookup then returns the "0" default unless a project really has that ID.
        If ProjectID = "" Then ProjectID = "-1"

        Dim sSQL As String = "SELECT * FROM dbo.tblProjects WHERE ProjectID=@ProjectID"
        Dim SqlCmd As New SqlClient.SqlCommand(sSQL, AppGetDB)
        SqlCmd.Parameters.AddWithValue("@ProjectID", ProjectID)
        Dim SqlRead As SqlClient.SqlDataReader = SqlCmd.ExecuteReader
        SqlCmd.Dispose()

        While SqlRead.Read

            Povrat = NullToNula(SqlRead.Item("PosebnoTroskovi"))

        End While

        SqlRead.Close()

        Return Povrat

    End Function

End Module
