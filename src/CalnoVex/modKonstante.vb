' Holds program-wide constants and mutable globals shared by other modules: screen size
' percentages, the year range, periods per year for each payment frequency, interest method codes,
' SQL connection settings, registration and user state, and error codes. The variables start empty
' or zero and are filled at run time.
Option Strict Off
Option Explicit On

Module modKonstante
  Friend Const gWorkingWidth As Integer = 40 'proc.
  Friend Const gWorkingHeight As Integer = 100 'proc.

  Friend Const gMinGodina As Integer = 2003 'fiksni parametri
  Friend Const gMaxGodina As Integer = 2025 'fiksni parametri

  ''' <summary>
  ''' Periods per year for each frequency; daily uses a 360-day year.
  ''' </summary>
  Friend Const i_pDaily As Integer = 360
  Friend Const i_pWeekly As Integer = 52
  Friend Const i_pBiWeekly As Integer = 26
  Friend Const i_pMonthly As Integer = 12
  Friend Const i_pQuarterly As Integer = 4
  Friend Const i_pSemiAnnually As Integer = 2
  Friend Const i_pAnnually As Integer = 1

  ''' <summary>
  ''' Codes 0 to 2 select the interest calculation method.
  ''' </summary>
  Friend Const i_DecliningBalance As Short = 0
  Friend Const i_Simple As Short = 1
  Friend Const i_Flat As Short = 2


  Friend fConect As ConnectForm

  ''' <summary>
  ''' Fallbacks used by GetDBMaster and GetDBLocal when no server, login or password is passed.
  ''' </summary>
  Friend gSQLServer As String = ""
  Friend gSQLLogIn As String = ""
  Friend gSQLPassword As String = ""
  Friend gSQLConnType As Short = 0
  Friend gUseManager As Integer = 0
  Friend gAutoLogIn As Integer = 0
  Friend gSQLVersion As Integer = 0
  Friend gRegUser As String = "lorneTra d.o.o."
  Friend gRegistrovanaApp As Boolean = False
  Friend gRegistriranaFirma As String = ""
  Friend gRegName As String = ""
  Friend gRegistryName As String = ""
  Friend gYesNo As Short = 0
  Friend gUserID As Integer = -1

  ''' <summary>
  ''' Set to True by AppOpenNewDB when the main connection fails to open.
  ''' </summary>
  Friend g_GreskaSQL As Boolean = False
  ''' <summary>
  ''' Set once, to the current year, when the module is first used.
  ''' </summary>
  Friend gGodina As Integer = Year(Now)
  Friend gDummyReport As Integer = 0
  ''' <summary>
  ''' Has no As clause, so under Option Strict Off it is an Object holding 240.
  ''' </summary>
  Friend gCommandTimeOut = 240
  Friend Const_Energetska As String = "Povećanje energetske efikasnosti i informacioni sistem energetske ekikasnosti FBiH - ISEE"


  Friend Const ERR_BAD_TRUST As Long = -2147203052

  Friend Const ERR_BAD_LOGIN As Long = -2147203048


  Friend Const ERR_VER As Integer = -2147220982

  Friend Const ERR_UNKNOWN_SQL As Integer = -2147220979
  Friend Const ERR_SQL_UNREACH As Integer = -2147220978

  Friend Const ERR_INCORECT_DATABASE_NAME As Integer = -2147220977

  Friend gDirectPrint As Integer = 0
  ''' <summary>
  ''' Comma-separated lists of names.
  ''' </summary>
  Friend gNIZFirmiKrediti As String = "DRAVELIA,TEST"
  Friend gNizFirmiPivot As String = "DRAVELIA" 'ZA PODR
  Friend gNIZMonitoringNeTreba As String = "ODRAZENTERPRISEFMS"

End Module
