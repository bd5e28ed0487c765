''' <summary>
''' Keeps one shared record of the organisation's settings and reloads it from the database on
''' demand. RefreshMojaFirma runs the SinglesRetrieve stored procedure over the connection that
''' AppGetDB returns. It walks the rows of the first result set and copies each named column into
''' the matching property of MojaFirma, routing most values through NullToPrazno or NullToNula on
''' the way. clsMojaFirma is the target of that copy: each property wraps one private field, and the
''' class has no logic beyond the starting value of DodOpis. Callers read MojaFirma directly, so
''' they see whatever the latest refresh, finished or interrupted, left there, or the field defaults
''' if no refresh has run.
''' </summary>
Module SinglesStuff
    ''' <summary>
    ''' Created once and never replaced in this module. RefreshMojaFirma rewrites its properties in
    ''' place, so any code holding this reference sees the new values after a refresh.
    ''' </summary>
    Friend MojaFirma As New clsMojaFirma
    ''' <summary>
    ''' Reloads MojaFirma from the SinglesRetrieve stored procedure. The procedure is called with no
    ''' parameters, and every column read below must be present in its result set, except DodOpis.
    ''' </summary>
    Friend Sub RefreshMojaFirma()
        ' A new SqlCommand is built on each call, so no command settings carry over from one
        ' refresh to the next.
        Dim com As New SqlClient.SqlCommand
        ' rd is assigned only by ExecuteReader, which runs before the Try that closes it. If
        ' ExecuteReader throws, the Finally is never entered, so Close is never called on a reader
        ' that does not exist.
        Dim rd As SqlClient.SqlDataReader
        Dim stSql As String = ""

        ' Because CommandType.StoredProcedure is set below, SqlClient treats this text as the name
        ' of a procedure to run, not as a SQL batch. Renaming the procedure in the database
        ' therefore means changing this string.
        stSql = "SinglesRetrieve"
        With com
            ' ExecuteReader needs an open connection, so the connection AppGetDB returns must
            ' already be open when it reaches this point.
            .Connection = AppGetDB()
            ' Neither this method nor the com.Dispose call below closes the connection. It stays
            ' open and remains the business of whatever code manages the connection AppGetDB
            ' returns.
            .CommandType = CommandType.StoredProcedure
            .CommandText = stSql
            ' The procedure runs here, so any SqlException it raises surfaces before a single
            ' property of MojaFirma is touched.
            rd = .ExecuteReader
        End With
        ' The command is disposed while its reader is still open and unread. Disposing a
        ' SqlCommand does not close the SqlDataReader it produced, so the loop below keeps reading
        ' the same result set.
        com.Dispose()
        ' Each row overwrites the same shared object, so with several rows the last one wins. With
        ' no rows nothing is assigned, and MojaFirma keeps whatever it held before the call. On a
        ' fresh instance that means Nothing for strings, 0 for numbers and 1 for DodOpis.
        Try
        ' Read moves to the next row and returns False after the last one. NextResult is never
        ' called, so only the first result set is consumed, and any further result sets the
        ' procedure returns are ignored.
        Do While rd.Read
            ' Properties are written one at a time, so until the last assignment of a row
            ' finishes, MojaFirma holds a mix of that row and earlier values.
            With MojaFirma
                ' ID, Major, Minor, Build and Z_DstID are assigned straight from the reader with
                ' no null helper, so these columns must never be NULL. Converting DBNull to Short
                ' or Integer throws an InvalidCastException. Short also limits ID, Major, Minor
                ' and Build to -32768..32767, so a value such as 40000 throws an
                ' OverflowException.
                .ID = rd.Item("ID")
                ' Item looks each column up by name, so the order of columns in the result set
                ' does not matter, only their names. A name the result set lacks raises
                ' IndexOutOfRangeException at that assignment.
                .Name = NullToPrazno(rd.Item("Name"))
                .ShortName = NullToPrazno(rd.Item("ShortName"))
                .Address = NullToPrazno(rd.Item("Address"))
                .City = NullToPrazno(rd.Item("City"))
                .Country = NullToPrazno(rd.Item("Country"))
                .Phone = NullToPrazno(rd.Item("Phone"))
                .Fax = NullToPrazno(rd.Item("Fax"))
                .EMail = NullToPrazno(rd.Item("EMail"))
                .WWW = NullToPrazno(rd.Item("WWW"))
                .Director = NullToPrazno(rd.Item("Director"))
                ' Implicit conversion of a fractional number to Short or Integer rounds to the
                ' nearest even value rather than truncating. For example, 2.5 becomes 2 and 3.5
                ' becomes 4.
                .Major = rd.Item("Major")
                .Minor = rd.Item("Minor")
                .Build = rd.Item("Build")
                ' Z_DstID targets an Integer rather than a Short, so it accepts values up to
                ' 2147483647 before an OverflowException, instead of the 32767 limit that applies
                ' to ID, Major, Minor and Build.
                .Z_DstID = rd.Item("Z_DstID")
                ' From here to the end of the row, every column passes through NullToPrazno or
                ' NullToNula before assignment. The direct assignments above are the only ones
                ' with no helper.
                .Z_PrevDest = NullToPrazno(rd.Item("Z_PrevDest"))
                ' The Z_Password column fills AdminPassword, so search by the column name when
                ' tracing where the value comes from.
                .AdminPassword = NullToPrazno(rd.Item("Z_Password"))
                ' NullToNula feeds only numeric properties (Integer or Double), and NullToPrazno
                ' feeds only String properties. If a column's type changes in the database, change
                ' the helper together with the property type in clsMojaFirma.
                .Kurs = NullToNula(rd.Item("Kurs"))
                .Currency = NullToPrazno(rd.Item("Currency"))
                .JIB = NullToPrazno(rd.Item("JIB"))
                .Lokalizacija = NullToNula(rd.Item("Lokalizacija"))
                .Bank = NullToPrazno(rd.Item("Bank"))
                .Account = NullToPrazno(rd.Item("Account"))
                .Sistem = NullToNula(rd.Item("Sistem"))
                .ImportExcel = NullToNula(rd.Item("ImportExcel"))
                .TestKey = NullToNula(rd.Item("TestKey"))
                .OnLineFirma = NullToPrazno(rd.Item("OnLineFirma"))
                ' Osnovica, like Kurs, has a Double target, so this assignment does not narrow the
                ' value. Integer targets such as Sistem round any fraction they receive, as
                ' described for Major.
                .Osnovica = NullToNula(rd.Item("Osnovica"))
                .PLACE_FIRMA = NullToPrazno(rd.Item("PLACE_FIRMA"))
                .PLACE_FIRMA_SIFOPCINE = NullToPrazno(rd.Item("PLACE_FIRMA_SIFOPCINE"))
                .PLACE_FIRMA_STARIBROJ = NullToPrazno(rd.Item("PLACE_FIRMA_STARIBROJ"))
                ' The eleven PL_MN_ columns each fill the property of the same name, with no
                ' renaming in between, so a search on either name finds both ends.
                .PL_MN_PIO = NullToPrazno(rd.Item("PL_MN_PIO"))
                .PL_MN_POREZ = NullToPrazno(rd.Item("PL_MN_POREZ"))
                .PL_MN_PRIREZ = NullToPrazno(rd.Item("PL_MN_PRIREZ"))
                .PL_MN_OB_PIO = NullToPrazno(rd.Item("PL_MN_OB_PIO"))
                .PL_MN_TR_PIO = NullToPrazno(rd.Item("PL_MN_TR_PIO"))
                .PL_MN_OB_POREZ = NullToPrazno(rd.Item("PL_MN_OB_POREZ"))
                .PL_MN_TR_POREZ = NullToPrazno(rd.Item("PL_MN_TR_POREZ"))
                .PL_MN_OB_PRIREZ = NullToPrazno(rd.Item("PL_MN_OB_PRIREZ"))
                .PL_MN_TR_PRIREZ = NullToPrazno(rd.Item("PL_MN_TR_PRIREZ"))
                .PL_MN_OB_NETO = NullToPrazno(rd.Item("PL_MN_OB_NETO"))
                .PL_MN_TR_NETO = NullToPrazno(rd.Item("PL_MN_TR_NETO"))

                .FMRFakture = NullToNula(rd.Item("FMRFakture"))

                ' Column and property names differ here. Virman_Visina and Virman_PF fill
                ' Virmani_Visina and Virmani_PF, and ABS_IZNOS below fills ABSIznos.
                .Virmani_Visina = NullToNula(rd.Item("Virman_Visina"))
                .Virmani_PF = NullToNula(rd.Item("Virman_PF"))
                .ObaveznoProtukonto = NullToNula(rd.Item("ObaveznoProtukonto"))
                .ABSIznos = NullToNula(rd.Item("ABS_IZNOS"))
                .UseAutoConvert = NullToNula(rd.Item("UseAutoConvert"))
                .CurrencyAutoConvert = NullToPrazno(rd.Item("CurrencyAutoConvert"))
                .VrstaUnosa = NullToNula(rd.Item("VrstaUnosa"))
                .KR_KontoObav = NullToPrazno(rd.Item("KR_KontoObav"))
                .KR_KontoPotGla = NullToPrazno(rd.Item("KR_KontoPotGla"))
                .KR_KontoPotKam = NullToPrazno(rd.Item("KR_KontoPotKam"))
                .KR_KontoPrihKam = NullToPrazno(rd.Item("KR_KontoPrihKam"))
                .KR_KontoDugKred = NullToPrazno(rd.Item("KR_KontoDugKred"))
                .KR_VNObaveze = NullToPrazno(rd.Item("KR_VNObaveze"))
                .KR_VNPotrazivanja = NullToPrazno(rd.Item("KR_VNPotrazivanja"))
                .KR_KontoKNSPot = NullToPrazno(rd.Item("KR_KontoKNSPot"))
                .KR_KontoKNSPrih = NullToPrazno(rd.Item("KR_KontoKNSPrih"))
                .KR_KNS = NullToNula(rd.Item("KR_KNS"))
                .KR_KNSDani = NullToNula(rd.Item("KR_KNSDani"))
                .SIF_DJELAT = NullToPrazno(rd.Item("SIF_DJELAT"))

                .NadleznoMinistarstvo = NullToPrazno(rd.Item("NadleznoMinistarstvo"))
                .PotrosackaJedinica = NullToPrazno(rd.Item("PotrosackaJedinica"))
                .SjedistePotrosackeJedinice = NullToPrazno(rd.Item("SjedistePotrosackeJedinice"))
                .OrganizacijskiKod = NullToPrazno(rd.Item("OrganizacijskiKod"))

                .FunkcionalniKod = NullToPrazno(rd.Item("FunkcionalniKod"))

                ' The columns are named UD... while the properties are named OD.... When renaming
                ' either side, keep the pairs matched one for one.
                .ODKonto = NullToPrazno(rd.Item("UDKonto"))
                .ODKontoTrosak = NullToPrazno(rd.Item("UDKontoTrosak"))
                .ODKontoZDRO = NullToPrazno(rd.Item("UDKontoZDRO"))
                .ODKontoZDRT = NullToPrazno(rd.Item("UDKontoZDRT"))
                .ODKontoPIOO = NullToPrazno(rd.Item("UDKontoPIOO"))
                .ODKontoPIOT = NullToPrazno(rd.Item("UDKontoPIOT"))
                .ODKontoPorezO = NullToPrazno(rd.Item("UDKontoPorezO"))
                .ODKontoPorezT = NullToPrazno(rd.Item("UDKontoPorezT"))
                .ODKontoPORNO = NullToPrazno(rd.Item("UDKontoPORNO"))
                .ODKontoPORNT = NullToPrazno(rd.Item("UDKontoPORNT"))
                .ODKontoPORVO = NullToPrazno(rd.Item("UDKontoPORVO"))
                .ODKontoPORVT = NullToPrazno(rd.Item("UDKontoPORVT"))
                ' If this line throws, the inner Try below is never reached. DodOpis then keeps
                ' whatever value it held before this row.
                .OstaviKonto = NullToNula(rd.Item("OstaviKonto"))
                ' DodOpis is the only column read under a Try. If the result set lacks it, or its
                ' value cannot be converted, the property falls back to 1, the same value the
                ' field starts with. Every other column must exist. Otherwise the refresh stops at
                ' that line, and the row's earlier properties are already overwritten.
                Try
                    .DodOpis = NullToNula(rd.Item("DodOpis"))
                Catch ex As Exception
                    ' The fallback overwrites any value an earlier row wrote. With two rows, if
                    ' the second row's DodOpis cannot be read, DodOpis ends at 1 even when the
                    ' first row supplied 5.
                    .DodOpis = 1
                End Try

            End With
        Loop
        ' The reader is closed after the loop has copied every row. An exception raised by an
        ' assignment above still closes it before propagating.
        Finally
            ' Close ends the reader but not the connection, because ExecuteReader was called
            ' without CommandBehavior.CloseConnection. That connection can therefore run another
            ' command after this method returns.
            rd.Close()
        End Try
    End Sub
End Module

''' <summary>
''' Holds the organisation's settings as plain read/write properties with no validation. Every
''' setter stores exactly what it is given. The instance shared as MojaFirma is the one filled by
''' RefreshMojaFirma.
''' </summary>
Class clsMojaFirma
    ''' <summary>
    ''' A Dim at class level makes each field Private. The properties carry no modifier, so they are
    ''' Public, and the class itself has none, so it is Friend. Code outside the class can reach the
    ''' data only through the properties.
    ''' </summary>
    Dim _ID As Short
    ''' <summary>
    ''' RefreshMojaFirma assigns rd.Item straight to this property. The conversion from the column's
    ''' value to Short therefore happens at that assignment, under VB's implicit conversion rules,
    ''' before this setter runs.
    ''' </summary>
    Property ID() As Short
        Get
            Return _ID
        End Get
        Set(ByVal value As Short)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' JIB is declared second here but is the last column RefreshMojaFirma reads before
    ''' Lokalizacija. The class order and the read order match only from Lokalizacija onward.
    ''' </summary>
    Dim _JIB As String
    Property JIB() As String
        Get
            Return _JIB
        End Get
        Set(ByVal value As String)
            _JIB = value
        End Set
    End Property

    Dim _Name As String
    Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Dim _ShortName As String
    Property ShortName() As String
        Get
            Return _ShortName
        End Get
        Set(ByVal value As String)
            _ShortName = value
        End Set
    End Property

    Dim _Address As String
    Property Address() As String
        Get
            Return _Address
        End Get
        Set(ByVal value As String)
            _Address = value
        End Set
    End Property

    Dim _City As String
    Property City() As String
        Get
            Return _City
        End Get
        Set(ByVal value As String)
            _City = value
        End Set
    End Property

    Dim _Country As String
    Property Country() As String
        Get
            Return _Country
        End Get
        Set(ByVal value As String)
            _Country = value
        End Set
    End Property

    Dim _Phone As String
    Property Phone() As String
        Get
            Return _Phone
        End Get
        Set(ByVal value As String)
            _Phone = value
        End Set
    End Property

    Dim _Fax As String
    Property Fax() As String
        Get
            Return _Fax
        End Get
        Set(ByVal value As String)
            _Fax = value
        End Set
    End Property

    Dim _EMail As String
    Property EMail() As String
        Get
            Return _EMail
        End Get
        Set(ByVal value As String)
            _EMail = value
        End Set
    End Property

    Dim _WWW As String
    Property WWW() As String
        Get
            Return _WWW
        End Get
        Set(ByVal value As String)
            _WWW = value
        End Set
    End Property

    Dim _Director As String
    Property Director() As String
        Get
            Return _Director
        End Get
        Set(ByVal value As String)
            _Director = value
        End Set
    End Property

    ''' <summary>
    ''' Major, Minor and Build are stored as Short, so each part must stay within -32768..32767 in
    ''' the database as well.
    ''' </summary>
    Dim _Major As Short
    Property Major() As Short
        Get
            Return _Major
        End Get
        Set(ByVal value As Short)
            _Major = value
        End Set
    End Property

    Dim _Minor As Short
    Property Minor() As Short
        Get
            Return _Minor
        End Get
        Set(ByVal value As Short)
            _Minor = value
        End Set
    End Property

    Dim _Build As Short
    Property Build() As Short
        Get
            Return _Build
        End Get
        Set(ByVal value As Short)
            _Build = value
        End Set
    End Property

    Dim _Z_DstID As Integer
    Property Z_DstID() As Integer
        Get
            Return _Z_DstID
        End Get
        Set(ByVal value As Integer)
            _Z_DstID = value
        End Set
    End Property

    Dim _Z_PrevDest As String
    Property Z_PrevDest() As String
        Get
            Return _Z_PrevDest
        End Get
        Set(ByVal value As String)
            _Z_PrevDest = value
        End Set
    End Property

    Dim _AdminPassword As String
    Property AdminPassword() As String
        Get
            Return _AdminPassword
        End Get
        Set(ByVal value As String)
            _AdminPassword = value
        End Set
    End Property

    ''' <summary>
    ''' Kurs is a Double, so arithmetic with it carries binary floating-point error. For example,
    ''' 0.1 + 0.2 gives 0.30000000000000004.
    ''' </summary>
    Dim _Kurs As Double
    Property Kurs() As Double
        Get
            Return _Kurs
        End Get
        Set(ByVal value As Double)
            _Kurs = value
        End Set
    End Property

    Dim _Currency As String
    Property Currency() As String
        Get
            Return _Currency
        End Get
        Set(ByVal value As String)
            _Currency = value
        End Set
    End Property

#Region "Dodatne za jedan E_Generator"

    ''' <summary>
    ''' Every field from Lokalizacija to DodOpis is filled by RefreshMojaFirma in exactly the order
    ''' declared here, so the two lists can be checked against each other line by line.
    ''' </summary>
    Dim _Lokalizacija As Integer
    Property Lokalizacija() As Integer
        Get
            Return _Lokalizacija
        End Get
        Set(ByVal value As Integer)
            _Lokalizacija = value
        End Set
    End Property

    Dim _Bank As String
    Property Bank() As String
        Get
            Return _Bank
        End Get
        Set(ByVal value As String)
            _Bank = value
        End Set
    End Property

    Dim _Account As String
    Property Account() As String
        Get
            Return _Account
        End Get
        Set(ByVal value As String)
            _Account = value
        End Set
    End Property

    Dim _Sistem As Integer
    Property Sistem() As Integer
        Get
            Return _Sistem
        End Get
        Set(ByVal value As Integer)
            _Sistem = value
        End Set
    End Property

    Dim _ImportExcel As Integer
    Property ImportExcel() As Integer
        Get
            Return _ImportExcel
        End Get
        Set(ByVal value As Integer)
            _ImportExcel = value
        End Set
    End Property

    Dim _TestKey As Integer
    Property TestKey() As Integer
        Get
            Return _TestKey
        End Get
        Set(ByVal value As Integer)
            _TestKey = value
        End Set
    End Property

    Dim _OnLineFirma As String
    Property OnLineFirma() As String
        Get
            Return _OnLineFirma
        End Get
        Set(ByVal value As String)
            _OnLineFirma = value
        End Set
    End Property

    ''' <summary>
    ''' Osnovica is a Double, like Kurs and KR_KNS. These three are the only non-integral numeric
    ''' properties in the class. The other numeric properties are Short or Integer and drop any
    ''' fraction on assignment.
    ''' </summary>
    Dim _Osnovica As Double
    Property Osnovica() As Double
        Get
            Return _Osnovica
        End Get
        Set(ByVal value As Double)
            _Osnovica = value
        End Set
    End Property

    Dim _PLACE_FIRMA As String
    Property PLACE_FIRMA() As String
        Get
            Return _PLACE_FIRMA
        End Get
        Set(ByVal value As String)
            _PLACE_FIRMA = value
        End Set
    End Property

    Dim _PLACE_FIRMA_SIFOPCINE As String
    Property PLACE_FIRMA_SIFOPCINE() As String
        Get
            Return _PLACE_FIRMA_SIFOPCINE
        End Get
        Set(ByVal value As String)
            _PLACE_FIRMA_SIFOPCINE = value
        End Set
    End Property

    Dim _PLACE_FIRMA_STARIBROJ As String
    Property PLACE_FIRMA_STARIBROJ() As String
        Get
            Return _PLACE_FIRMA_STARIBROJ
        End Get
        Set(ByVal value As String)
            _PLACE_FIRMA_STARIBROJ = value
        End Set
    End Property

    ''' <summary>
    ''' This starts eleven String fields with the PL_MN_ prefix, running to _PL_MN_TR_NETO. Each is
    ''' filled from the column of the same name.
    ''' </summary>
    Dim _PL_MN_PIO As String
    Property PL_MN_PIO() As String
        Get
            Return _PL_MN_PIO
        End Get
        Set(ByVal value As String)
            _PL_MN_PIO = value
        End Set
    End Property

    Dim _PL_MN_POREZ As String
    Property PL_MN_POREZ() As String
        Get
            Return _PL_MN_POREZ
        End Get
        Set(ByVal value As String)
            _PL_MN_POREZ = value
        End Set
    End Property

    Dim _PL_MN_PRIREZ As String
    Property PL_MN_PRIREZ() As String
        Get
            Return _PL_MN_PRIREZ
        End Get
        Set(ByVal value As String)
            _PL_MN_PRIREZ = value
        End Set
    End Property

    Dim _PL_MN_OB_PIO As String
    Property PL_MN_OB_PIO() As String
        Get
            Return _PL_MN_OB_PIO
        End Get
        Set(ByVal value As String)
            _PL_MN_OB_PIO = value
        End Set
    End Property

    Dim _PL_MN_TR_PIO As String
    Property PL_MN_TR_PIO() As String
        Get
            Return _PL_MN_TR_PIO
        End Get
        Set(ByVal value As String)
            _PL_MN_TR_PIO = value
        End Set
    End Property

    Dim _PL_MN_OB_POREZ As String
    Property PL_MN_OB_POREZ() As String
        Get
            Return _PL_MN_OB_POREZ
        End Get
        Set(ByVal value As String)
            _PL_MN_OB_POREZ = value
        End Set
    End Property

    Dim _PL_MN_TR_POREZ As String
    Property PL_MN_TR_POREZ() As String
        Get
            Return _PL_MN_TR_POREZ
        End Get
        Set(ByVal value As String)
            _PL_MN_TR_POREZ = value
        End Set
    End Property

    Dim _PL_MN_OB_PRIREZ As String
    Property PL_MN_OB_PRIREZ() As String
        Get
            Return _PL_MN_OB_PRIREZ
        End Get
        Set(ByVal value As String)
            _PL_MN_OB_PRIREZ = value
        End Set
    End Property

    Dim _PL_MN_TR_PRIREZ As String
    Property PL_MN_TR_PRIREZ() As String
        Get
            Return _PL_MN_TR_PRIREZ
        End Get
        Set(ByVal value As String)
            _PL_MN_TR_PRIREZ = value
        End Set
    End Property

    Dim _PL_MN_OB_NETO As String
    Property PL_MN_OB_NETO() As String
        Get
            Return _PL_MN_OB_NETO
        End Get
        Set(ByVal value As String)
            _PL_MN_OB_NETO = value
        End Set
    End Property

    Dim _PL_MN_TR_NETO As String
    Property PL_MN_TR_NETO() As String
        Get
            Return _PL_MN_TR_NETO
        End Get
        Set(ByVal value As String)
            _PL_MN_TR_NETO = value
        End Set
    End Property


    Dim _FMRFakture As Integer
    Property FMRFakture() As Integer
        Get
            Return _FMRFakture
        End Get
        Set(ByVal value As Integer)
            _FMRFakture = value
        End Set
    End Property

    Dim _Virmani_Visina As Integer
    Property Virmani_Visina() As Integer
        Get
            Return _Virmani_Visina
        End Get
        Set(ByVal value As Integer)
            _Virmani_Visina = value
        End Set
    End Property

    Dim _Virmani_PF As Integer
    Property Virmani_PF() As Integer
        Get
            Return _Virmani_PF
        End Get
        Set(ByVal value As Integer)
            _Virmani_PF = value
        End Set
    End Property

    Dim _ObaveznoProtukonto As Integer
    Property ObaveznoProtukonto() As Integer
        Get
            Return _ObaveznoProtukonto
        End Get
        Set(ByVal value As Integer)
            _ObaveznoProtukonto = value
        End Set
    End Property

    ''' <summary>
    ''' VB ignores case in identifiers, so _AbsIznos and ABSIznos pair correctly despite their
    ''' different capitals. The source column is ABS_IZNOS, with an underscore neither name has.
    ''' </summary>
    Dim _AbsIznos As Integer
    Property ABSIznos() As Integer
        Get
            Return _AbsIznos
        End Get
        Set(ByVal value As Integer)
            _AbsIznos = value
        End Set
    End Property

    Dim _UseAutoConvert As Integer
    Property UseAutoConvert() As Integer
        Get
            Return _UseAutoConvert
        End Get
        Set(ByVal value As Integer)
            _UseAutoConvert = value
        End Set
    End Property

    Dim _CurrencyAutoConvert As String
    Property CurrencyAutoConvert() As String
        Get
            Return _CurrencyAutoConvert
        End Get
        Set(ByVal value As String)
            _CurrencyAutoConvert = value
        End Set
    End Property

    Dim _VrstaUnosa As Integer
    Property VrstaUnosa() As Integer
        Get
            Return _VrstaUnosa
        End Get
        Set(ByVal value As Integer)
            _VrstaUnosa = value
        End Set
    End Property

    ''' <summary>
    ''' Nine String fields with the KR_ prefix start here and run to _KR_KontoKNSPrih. KR_KNS and
    ''' KR_KNSDani after them are the only numeric members with that prefix.
    ''' </summary>
    Dim _KR_KontoObav As String
    Property KR_KontoObav() As String
        Get
            Return _KR_KontoObav
        End Get
        Set(ByVal value As String)
            _KR_KontoObav = value
        End Set
    End Property

    Dim _KR_KontoPotGla As String
    Property KR_KontoPotGla() As String
        Get
            Return _KR_KontoPotGla
        End Get
        Set(ByVal value As String)
            _KR_KontoPotGla = value
        End Set
    End Property

    Dim _KR_KontoPotKam As String
    Property KR_KontoPotKam() As String
        Get
            Return _KR_KontoPotKam
        End Get
        Set(ByVal value As String)
            _KR_KontoPotKam = value
        End Set
    End Property

    Dim _KR_KontoPrihKam As String
    Property KR_KontoPrihKam() As String
        Get
            Return _KR_KontoPrihKam
        End Get
        Set(ByVal value As String)
            _KR_KontoPrihKam = value
        End Set
    End Property

    Dim _KR_KontoDugKred As String
    Property KR_KontoDugKred() As String
        Get
            Return _KR_KontoDugKred
        End Get
        Set(ByVal value As String)
            _KR_KontoDugKred = value
        End Set
    End Property

    Dim _KR_VNObaveze As String
    Property KR_VNObaveze() As String
        Get
            Return _KR_VNObaveze
        End Get
        Set(ByVal value As String)
            _KR_VNObaveze = value
        End Set
    End Property

    Dim _KR_VNPotrazivanja As String
    Property KR_VNPotrazivanja() As String
        Get
            Return _KR_VNPotrazivanja
        End Get
        Set(ByVal value As String)
            _KR_VNPotrazivanja = value
        End Set
    End Property

    Dim _KR_KontoKNSPot As String
    Property KR_KontoKNSPot() As String
        Get
            Return _KR_KontoKNSPot
        End Get
        Set(ByVal value As String)
            _KR_KontoKNSPot = value
        End Set
    End Property

    Dim _KR_KontoKNSPrih As String
    Property KR_KontoKNSPrih() As String
        Get
            Return _KR_KontoKNSPrih
        End Get
        Set(ByVal value As String)
            _KR_KontoKNSPrih = value
        End Set
    End Property

    ''' <summary>
    ''' KR_KNS is a Double, while KR_KNSDani below is an Integer. Any fraction stored in the
    ''' KR_KNSDani column is rounded on assignment, not kept.
    ''' </summary>
    Dim _KR_KNS As Double
    Property KR_KNS() As Double
        Get
            Return _KR_KNS
        End Get
        Set(ByVal value As Double)
            _KR_KNS = value
        End Set
    End Property

    Dim _KR_KNSDani As Integer
    Property KR_KNSDani() As Integer
        Get
            Return _KR_KNSDani
        End Get
        Set(ByVal value As Integer)
            _KR_KNSDani = value
        End Set
    End Property

    Dim _SIF_DJELAT As String
    Property SIF_DJELAT() As String
        Get
            Return _SIF_DJELAT
        End Get
        Set(ByVal value As String)
            _SIF_DJELAT = value
        End Set
    End Property


    Dim _NadleznoMinistarstvo As String
    Property NadleznoMinistarstvo() As String
        Get
            Return _NadleznoMinistarstvo
        End Get
        Set(ByVal value As String)
            _NadleznoMinistarstvo = value
        End Set
    End Property

    Dim _PotrosackaJedinica As String
    Property PotrosackaJedinica() As String
        Get
            Return _PotrosackaJedinica
        End Get
        Set(ByVal value As String)
            _PotrosackaJedinica = value
        End Set
    End Property

    Dim _SjedistePotrosackeJedinice As String
    Property SjedistePotrosackeJedinice() As String
        Get
            Return _SjedistePotrosackeJedinice
        End Get
        Set(ByVal value As String)
            _SjedistePotrosackeJedinice = value
        End Set
    End Property

    Dim _OrganizacijskiKod As String
    Property OrganizacijskiKod() As String
        Get
            Return _OrganizacijskiKod
        End Get
        Set(ByVal value As String)
            _OrganizacijskiKod = value
        End Set
    End Property
    Dim _FunkcionalniKod As String
    Property FunkcionalniKod() As String
        Get
            Return _FunkcionalniKod
        End Get
        Set(ByVal value As String)
            _FunkcionalniKod = value
        End Set
    End Property


    ''' <summary>
    ''' Twelve String fields, from _ODKonto to _ODKontoPORVT, are filled from UD-prefixed columns.
    ''' None has a column of its own name, so a database-side rename must be mirrored in
    ''' RefreshMojaFirma, not here.
    ''' </summary>
    Dim _ODKonto As String
    Property ODKonto() As String
        Get
            Return _ODKonto
        End Get
        Set(ByVal value As String)
            _ODKonto = value
        End Set
    End Property

    Dim _ODKontoTrosak As String
    Property ODKontoTrosak() As String
        Get
            Return _ODKontoTrosak
        End Get
        Set(ByVal value As String)
            _ODKontoTrosak = value
        End Set
    End Property


    Dim _ODKontoZDRO As String
    Property ODKontoZDRO() As String
        Get
            Return _ODKontoZDRO
        End Get
        Set(ByVal value As String)
            _ODKontoZDRO = value
        End Set
    End Property

    Dim _ODKontoZDRT As String
    Property ODKontoZDRT() As String
        Get
            Return _ODKontoZDRT
        End Get
        Set(ByVal value As String)
            _ODKontoZDRT = value
        End Set
    End Property

    Dim _ODKontoPIOO As String
    Property ODKontoPIOO() As String
        Get
            Return _ODKontoPIOO
        End Get
        Set(ByVal value As String)
            _ODKontoPIOO = value
        End Set
    End Property

    Dim _ODKontoPIOT As String
    Property ODKontoPIOT() As String
        Get
            Return _ODKontoPIOT
        End Get
        Set(ByVal value As String)
            _ODKontoPIOT = value
        End Set
    End Property

    Dim _ODKontoPorezO As String
    Property ODKontoPorezO() As String
        Get
            Return _ODKontoPorezO
        End Get
        Set(ByVal value As String)
            _ODKontoPorezO = value
        End Set
    End Property

    Dim _ODKontoPorezT As String
    Property ODKontoPorezT() As String
        Get
            Return _ODKontoPorezT
        End Get
        Set(ByVal value As String)
            _ODKontoPorezT = value
        End Set
    End Property

    Dim _ODKontoPORNO As String
    Property ODKontoPORNO() As String
        Get
            Return _ODKontoPORNO
        End Get
        Set(ByVal value As String)
            _ODKontoPORNO = value
        End Set
    End Property

    Dim _ODKontoPORNT As String
    Property ODKontoPORNT() As String
        Get
            Return _ODKontoPORNT
        End Get
        Set(ByVal value As String)
            _ODKontoPORNT = value
        End Set
    End Property

    Dim _ODKontoPORVO As String
    Property ODKontoPORVO() As String
        Get
            Return _ODKontoPORVO
        End Get
        Set(ByVal value As String)
            _ODKontoPORVO = value
        End Set
    End Property

    Dim _ODKontoPORVT As String
    Property ODKontoPORVT() As String
        Get
            Return _ODKontoPORVT
        End Get
        Set(ByVal value As String)
            _ODKontoPORVT = value
        End Set
    End Property

    ''' <summary>
    ''' OstaviKonto is the last field RefreshMojaFirma fills outside its inner Try. Like every
    ''' Integer field here apart from _DodOpis, it starts at 0 on a fresh instance.
    ''' </summary>
    Dim _OstaviKonto As Integer
    Property OstaviKonto() As Integer
        Get
            Return _OstaviKonto
        End Get
        Set(ByVal value As Integer)
            _OstaviKonto = value
        End Set
    End Property

    ''' <summary>
    ''' Starts at 1 rather than 0. A fresh instance, and a refresh whose result set lacks DodOpis,
    ''' both report 1.
    ''' </summary>
    Dim _DodOpis As Integer = 1
    ''' <summary>
    ''' The setter stores any Integer, including 0. After a refresh, a value of 1 can therefore be
    ''' either a stored 1 or the fallback RefreshMojaFirma applies when the DodOpis column cannot be
    ''' read.
    ''' </summary>
    Property DodOpis() As Integer
        Get
            Return _DodOpis
        End Get
        Set(ByVal value As Integer)
            _DodOpis = value
        End Set
    End Property

#End Region

End Class
