Imports System.Text
Imports System.IO

Class clsCSVParse

    Private TS As FileStream
    Private SR As StreamReader
    Private mvarFileName As String
    Private mvarFieldCount As Int16
    Private mvarStatus As Boolean
    Private strRecord As String
    Private Fields() As String
    Private strErrMsg As String
    Private mvarFieldSeperator As String
    Private mvarEncoding As Encoding

    Public Function GetErrorMessage() As String
        Return strErrMsg
    End Function

    Public Property FieldSeperator() As String
        Get
            Return mvarFieldSeperator
        End Get
        Set(ByVal Value As String)
            mvarFieldSeperator = Trim(Value)
        End Set
    End Property

    Public Property Status() As Boolean
        Get
            Return mvarStatus
        End Get
        Set(ByVal Value As Boolean)
            mvarStatus = Value
        End Set
    End Property

    Public ReadOnly Property FieldCount() As Int16
        Get
            Return mvarFieldCount
        End Get
    End Property

    Public Property Filename() As String
        Get
            Return mvarFileName
        End Get
        Set(ByVal Value As String)
            mvarFileName = Value

            ' Assigning a file name opens the file at once and sets Status. When opening fails,
            ' Status is False and GetErrorMessage holds the reason.
            mvarStatus = AccessTargetFile()
        End Set
    End Property

    Public Property EncodingToUse() As Encoding
        Get
            Return mvarEncoding
        End Get
        Set(ByVal Value As Encoding)
            mvarEncoding = Value
        End Set
    End Property

    ' Name: LoadNextLine
    ' Input: None
    ' Output: 
    '  True if line could be loaded, and a FieldSeperator seperated
    '  field array populated, and the FieldCount set appropriately.
    'Description: reads the next line in the input file, and parses
    '  it into a FieldSeperator seperated array of fields. Call the
    '  GetField() function to retrieve a field.
    Public Function LoadNextLine() As Boolean

        Try
            strRecord = SR.ReadLine

            ReDim Fields(0)

            Fields = Split(strRecord, FieldSeperator)

            ' For example, "a;b;" splits into three fields, and the last one is empty.
            mvarFieldCount = UBound(Fields) + 1

            LoadNextLine = True

            ' At end of file ReadLine returns Nothing, which makes the result False.
            If IsNothing(strRecord) Then
                LoadNextLine = False
            End If
        Catch
            LoadNextLine = False
        End Try

    End Function

    ' Name: GetField 
    ' Input: A field Number
    ' Output: A specific field if available, else "".
    ' Description: The fields are available after they are
    '  loaded using LoadNextLine(), and a call to this function 
    '  causes the specific field to be returned if available
    Public Function GetField(ByVal FieldNum As Integer) As String
        ' Field numbers start at 1. A number outside 1 to FieldCount gives an empty string instead
        ' of an error.
        If ((FieldNum < 1) Or (FieldNum > FieldCount())) Then
            GetField = ""
        Else
            GetField = Trim(Fields(FieldNum - 1))
        End If
    End Function


    Private Function AccessTargetFile() As Boolean

        ' Errors while closing the previous file are ignored, so one parser can be pointed at
        ' another file.
        On Error Resume Next

        If Not (SR Is Nothing) Then
            SR.Close()
        End If

        If Not (TS Is Nothing) Then
            TS.Close()
        End If

        On Error GoTo L0

        Status = True
        strErrMsg = ""

        ' ReadWrite sharing lets the file be read while another program has it open for writing.
        TS = New FileStream(mvarFileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)

        SR = New StreamReader(TS, mvarEncoding)

        AccessTargetFile = True

        Status = True
        Exit Function
L0:
        strErrMsg = CStr(Err.Number) & " " & Err.Description & " in AccessTargetFile."
        AccessTargetFile = False
    End Function

    Public Sub New()
        Status = False
        FieldSeperator = ";"
        mvarFileName = ""
        ' Set EncodingToUse before Filename, because the reader takes the encoding when the file
        ' is opened.
        mvarEncoding = Encoding.Unicode
    End Sub

End Class
