Option Strict Off
Option Explicit On

''' <summary>
''' The named values that the forms compare the program's codes with.
''' </summary>
Partial Module modKonstante

    ''' <summary>
    ''' The answer ShowYesNo leaves in gYesNo.
    ''' </summary>
    Friend Enum enuYesNo As Short
        No = 0
        Yes = 1
    End Enum

    ''' <summary>
    ''' The UnderScore argument of LoadRes for texts that carry a mnemonic on their first letter.
    ''' </summary>
    Friend Const cvbZero As Short = 0

    Friend Enum BabelFiles As Short
        Buttons = 0
    End Enum

    ''' <summary>
    ''' A user's right on a part of the program, as UsersForm stores it (SY, GL, ... PL).
    ''' </summary>
    Friend Enum enumPravaLista As Integer
        NoRights = 0
        RO = 1
        Full = 2
    End Enum

    ''' <summary>
    ''' A right that GetBRITENEXRight reads from CurrentUser.Fond: 0 full, 1 read only.
    ''' </summary>
    Friend Enum BRITENEXAccess As Short
        Full = 0
        Read_Only = 1
    End Enum

    ''' <summary>
    ''' MojaFirma.Lokalizacija, as MojaFirmaForm lists it.
    ''' </summary>
    Friend Enum eLokal As Integer
        Sve = 0
        FBIH = 1
        CrnaGora = 2
        RepSrpska = 3
    End Enum

    ''' <summary>
    ''' gSQLConnType: 0 LAN and 1 internet, as ODBCForm stores it. This version has no
    ''' connection with integrated security, so no stored type equals ctINTEGRATED.
    ''' </summary>
    Friend Enum ConnType As Short
        ctLAN = 0
        ctINTERNET = 1
        ctINTEGRATED = 2
    End Enum

End Module
