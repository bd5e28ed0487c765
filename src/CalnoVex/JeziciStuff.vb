' Loads the interface text table for the current user's language into the shared Hashtable
' mColJezici, mapping each key to its display text. RefreshColJezici reads semicolon-separated
' lines from an embedded resource, while RefreshColJezici2 reads a file through clsCSVParse and
' falls back to English, saving that choice. One of them must run before LoadRes, which looks keys
' up in this table.
Imports System.IO
Imports System.Reflection

Module JeziciStuff
    Public mColJezici As Hashtable

    Friend Sub RefreshColJezici()
        Dim mFilename As String
        Dim mRezurs As Assembly
        Dim mStream As Stream

        mRezurs = Assembly.GetEntryAssembly
        ' For an entry assembly named "App" and language "English", this gives "App.English.txt".
        mFilename = mRezurs.GetName.Name.ToString & "." & CurrentUser.Language & ".txt"

        mStream = mRezurs.GetManifestResourceStream(mFilename)

        Dim drReader As New StreamReader(mStream)
        Try

        Dim drUnos As String = ""
        mColJezici = New Hashtable

        Do While Not drReader.EndOfStream
            drUnos = drReader.ReadLine
            Dim mPodatak() As String = drUnos.Split(New Char() {";"c})
            If drUnos <> "" Then
                mColJezici.Add(mPodatak(0), mPodatak(1))
            End If
        Loop
        Finally
            mStream.Close()
            mStream.Dispose()

            drReader.Close()
            drReader.Dispose()
        End Try
    End Sub

    Friend Sub RefreshColJezici2()
        Dim cParser As New clsCSVParse
        mColJezici = New Hashtable
        Dim mCount As Integer = 0

        cParser.FieldSeperator = ";"

        cParser.Filename = ExtractPathName(Application.ExecutablePath) & "\Resources\" & CurrentUser.Language & ".txt"

        Try
            If cParser.Status Then
                While cParser.LoadNextLine
                    ' Any exception here, including Hashtable.Add rejecting a duplicate key,
                    ' switches to the English fallback.
                    mColJezici.Add(cParser.GetField(1), cParser.GetField(2))
                    mCount += 1
                End While
            End If
        Catch ex As Exception
            MsgBox("Language file damaged. Trying with Defualt English.")

            Try
                cParser.Filename = ExtractPathName(Application.ExecutablePath) & "\Jezici\English.txt"

                If cParser.Status Then
                    ' Drops the entries added before the failure so that the two languages do not
                    ' mix.
                    mColJezici.Clear()
                    While cParser.LoadNextLine
                        mColJezici.Add(cParser.GetField(1), cParser.GetField(2))
                    End While

                    Try
                        CurrentUser.Language = "English"
                        SetLanguageRegistry("English")
                        UpdateJezik(gUserID, "English")
                    Catch
                        CurrentUser.Language = "English"
                    End Try
                End If
            Catch
                MsgBox("No Language file", MsgBoxStyle.Exclamation, "FMS.Sys")
            End Try
        End Try
        cParser = Nothing
    End Sub

    Friend Function LoadRes(ByVal Ulaz As String, Optional ByVal UnderScore As Int16 = -1) As String
        Dim mS As String = ""

        Try
            ' A missing key yields Nothing, so ToString throws and the catch turns it into an
            ' empty string.
            mS = mColJezici.Item(Ulaz).ToString
        Catch ex As Exception
            mS = ""
        End Try

        If mS = "" Then
            mS = "??-" & Ulaz & "-??"
        ElseIf UnderScore <> -1 And mS.Length > UnderScore Then
            ' Inserts the access-key marker, so "File" with UnderScore 2 becomes "Fi&le".
            mS = mS.Substring(0, UnderScore) & "&" & mS.Substring(UnderScore)
        End If

        LoadRes = mS

    End Function


    Friend Sub SetLanguageRegistry(ByVal lang As String)

        gRegName = My.Application.Info.ProductName
        gRegistryName = "Software\lorneTra\" & gRegName
        Dim subkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(gRegistryName, True)
        subkey.SetValue("Language", lang)
        subkey.Close()
    End Sub

End Module
