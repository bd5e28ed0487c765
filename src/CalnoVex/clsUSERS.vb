' Loads one user's row from dbo.tblUsers into the shared CurrentUser object and mirrors its
' DirectPrint value into gDirectPrint. RefreshCurrentUser builds the query from the integer ID and
' reads it through a SqlDataReader over the connection returned by AppGetDB. It writes each column
' onto CurrentUser through the clsUSER property setters. Code reading CurrentUser sees default
' values until a refresh finds a matching row, and a refresh that finds none leaves the previous
' values in place.
Option Strict On
Option Explicit On
Imports System.Data.SqlClient

Module UserStuff
    ''' <summary>
    ''' One instance for the whole program; refreshes overwrite its properties in place, so a
    ''' reference taken earlier sees the new values.
    ''' </summary>
    Friend CurrentUser As New clsUSER
    Friend Sub RefreshCurrentUser(ByVal UserID As Integer)
        Dim sSQL As String = ""
        Dim myObj As SqlDataReader

        ' The Integer is concatenated as text, so UserID 7 gives ...WHERE UserID=7; SELECT * lets
        ' the loop pick columns by name.
        sSQL = "SELECT * FROM dbo.tblUsers WHERE UserID=" & UserID

        Dim Cmd = New SqlCommand(sSQL, AppGetDB)
        Cmd.CommandType = CommandType.Text

        ' ExecuteReader needs AppGetDB to hand back an open connection; it runs outside the Try,
        ' so a failure here leaves no reader to close.
        myObj = Cmd.ExecuteReader
        Cmd.Dispose()
        Try

        ' If several rows match, the last one read wins; with none, the loop body never runs.
        Do While myObj.Read
            With CurrentUser
                ' UserID, Zvuk, SY to TL, SA and WEB are converted directly, so a DBNull in any of
                ' them throws InvalidCastException and aborts the refresh partway, with earlier
                ' properties already overwritten.
                .UserID = CInt(myObj("UserID"))
                .UserName = NullToPrazno(myObj("UserName"))
                .Login = NullToPrazno(myObj("LogIn"))
                .Password = NullToPrazno(myObj("Password"))
                .ZVUK = CBool(myObj("Zvuk"))
                .Language = NullToEnglish(myObj("Language"))

                .SY = CInt(myObj("SY"))
                .GL = CInt(myObj("GL"))
                .FA = CInt(myObj("FA"))
                .FI = CInt(myObj("FI"))
                .TE = CInt(myObj("TE"))
                .TL = CInt(myObj("TL"))

                .SA = CInt(myObj("SA"))
                .PL = CInt(NullToNula(myObj("PL")))
                .JMB = NullToPrazno(myObj("JMB"))
                .RadnoMjesto = NullToPrazno(myObj("RadnoMjesto"))
                .WEB = CInt(myObj("WEB"))

                .DirectPrint = CInt(NullToNula(myObj("DirectPrint")))
                ' The global is rewritten on every refresh that finds a row.
                gDirectPrint = .DirectPrint

                ' EV and Fond each have their own empty Catch: if the column is absent or its
                ' value won't convert, the error is swallowed and the property keeps its previous
                ' value.
                Try
                    .EV = CInt(NullToNula(myObj("EV")))
                Catch ex As Exception

                End Try

                Try
                    .Fond = NullToPrazno(myObj("Fond"))
                Catch ex As Exception

                End Try
            End With

        Loop
        Finally
            ' Runs on success and on a thrown conversion, closing the reader before the exception
            ' reaches the caller.
            myObj.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Maps DBNull to the literal "English"; any other value goes through CStr, which Option Strict
    ''' On requires for an Object.
    ''' </summary>
    Private Function NullToEnglish(ByVal Ulaz As Object) As String
        If IsDBNull(Ulaz) Then
            NullToEnglish = "English"
        Else
            NullToEnglish = CStr(Ulaz)
        End If
    End Function
End Module

''' <summary>
''' Holds one user's settings; setters store values unchanged, with no checks.
''' </summary>
Friend Class clsUSER
    Private _UserID As Integer
    Private _UserName As String
    Private _Login As String
    Private _Password As String

    Private _Zvuk As Boolean
    Private _Language As String
    Private _EMail As String

    Private _SY As Integer
    Private _GL As Integer
    Private _FA As Integer
    Private _FI As Integer
    Private _TE As Integer
    Private _TL As Integer


    Private _SA As Integer
    Private _PL As Integer
    Private _JMB As String
    Private _RadnoMjesto As String
    Private _WEB As Integer

    Private _DirectPrint As Integer
    Private _EV As Integer
    ''' <summary>
    ''' Starts as an empty string, so Fond is not Nothing before any assignment, for example when
    ''' the Fond column could not be read; the other strings stay Nothing until set.
    ''' </summary>
    Private _Fond As String = ""

    Public Property UserID() As Integer
        Get
            Return _UserID
        End Get
        Set(ByVal Value As Integer)
            _UserID = Value
        End Set
    End Property
    Public Property UserName() As String
        Get
            Return _UserName
        End Get
        Set(ByVal Value As String)
            _UserName = Value
        End Set
    End Property
    Public Property Login() As String
        Get
            Return _Login
        End Get
        Set(ByVal Value As String)
            _Login = Value
        End Set
    End Property
    Public Property Password() As String
        Get
            Return _Password
        End Get
        Set(ByVal Value As String)
            _Password = Value
        End Set
    End Property
    Public Property ZVUK() As Boolean
        Get
            Return _Zvuk
        End Get
        Set(ByVal Value As Boolean)
            _Zvuk = Value
        End Set
    End Property
    Public Property Language() As String
        Get
            Return _Language
        End Get
        Set(ByVal Value As String)
            _Language = Value
        End Set
    End Property
    Public Property SY() As Integer
        Get
            Return _SY
        End Get
        Set(ByVal Value As Integer)
            _SY = Value
        End Set
    End Property
    Public Property GL() As Integer
        Get
            Return _GL
        End Get
        Set(ByVal Value As Integer)
            _GL = Value
        End Set
    End Property
    Public Property FA() As Integer
        Get
            Return _FA
        End Get
        Set(ByVal Value As Integer)
            _FA = Value
        End Set
    End Property
    Public Property FI() As Integer
        Get
            Return _FI
        End Get
        Set(ByVal Value As Integer)
            _FI = Value
        End Set
    End Property
    Public Property TE() As Integer
        Get
            Return _TE
        End Get
        Set(ByVal Value As Integer)
            _TE = Value
        End Set
    End Property
    Public Property TL() As Integer
        Get
            Return _TL
        End Get
        Set(ByVal Value As Integer)
            _TL = Value
        End Set
    End Property
    Public Property SA() As Integer
        Get
            Return _SA
        End Get
        Set(ByVal Value As Integer)
            _SA = Value
        End Set
    End Property
    Public Property PL() As Integer
        Get
            Return _PL
        End Get
        Set(ByVal Value As Integer)
            _PL = Value
        End Set
    End Property
    Public Property JMB() As String
        Get
            Return _JMB
        End Get
        Set(ByVal Value As String)
            _JMB = Value
        End Set
    End Property
    Public Property RadnoMjesto() As String
        Get
            Return _RadnoMjesto
        End Get
        Set(ByVal Value As String)
            _RadnoMjesto = Value
        End Set
    End Property
    Public Property WEB() As Integer
        Get
            Return _WEB
        End Get
        Set(ByVal Value As Integer)
            _WEB = Value
        End Set
    End Property
    Public Property DirectPrint() As Integer
        Get
            Return _DirectPrint
        End Get
        Set(ByVal Value As Integer)
            _DirectPrint = Value
        End Set
    End Property
    Public Property EV() As Integer
        Get
            Return _EV
        End Get
        Set(ByVal Value As Integer)
            _EV = Value
        End Set
    End Property
    Public Property Fond() As String
        Get
            Return _Fond
        End Get
        Set(ByVal Value As String)
            _Fond = Value
        End Set
    End Property
End Class
