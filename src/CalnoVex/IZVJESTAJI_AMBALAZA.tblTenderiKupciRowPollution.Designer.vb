Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblTenderiKupciRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_ODDATUM() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_ODDATUMColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_ODDATUM' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_ODDATUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_ODNIVO() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_ODNIVOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_ODNIVO' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_ODNIVOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_ODKOPIJABROJ() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_ODKOPIJABROJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_ODKOPIJABROJ' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_ODKOPIJABROJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_ODKOPIJALINK() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_ODKOPIJALINKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_ODKOPIJALINK' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_ODKOPIJALINKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_GRANA() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_GRANAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_GRANA' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_GRANAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_IZDATUM() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_IZDATUMColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_IZDATUM' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_IZDATUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_MJERITELJ() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_MJERITELJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_MJERITELJ' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_MJERITELJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_VRSTAMJERENJA() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_VRSTAMJERENJAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_VRSTAMJERENJA' in table 'tblTenderiKupci' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_VRSTAMJERENJAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_KM_UKUPNO() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_KM_UKUPNOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_KM_UKUPNO' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_KM_UKUPNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_KM_POPUST() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_KM_POPUSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_KM_POPUST' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_KM_POPUSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_KM_OBAVEZA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_KM_OBAVEZAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_KM_OBAVEZA' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_KM_OBAVEZAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_KM_SO2() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_KM_SO2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_KM_SO2' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_KM_SO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_KM_NO2() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_KM_NO2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_KM_NO2' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_KM_NO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_KM_PRASINA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_KM_PRASINAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_KM_PRASINA' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_KM_PRASINAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_Nacin() As String
            Get
                Return CType(Me(Me.tabletblTenderiKupci.Z_NacinColumn),String)
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_NacinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_KMA_Proizvodnja() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_KMA_ProizvodnjaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_KMA_Proizvodnja' in table 'tblTenderiKupci' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_KMA_ProizvodnjaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_KMA_Faktor() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_KMA_FaktorColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_KMA_Faktor' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_KMA_FaktorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_KMA_Emisija() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_KMA_EmisijaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_KMA_Emisija' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_KMA_EmisijaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_KMA_Naknada() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_KMA_NaknadaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_KMA_Naknada' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_KMA_NaknadaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_BROJ() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_BROJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_BROJ' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_BROJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_DATUM() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_DATUMColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_DATUM' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_DATUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_SIFPOSTROJENJA() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_SIFPOSTROJENJAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_SIFPOSTROJENJA' in table 'tblTenderiKupci' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_SIFPOSTROJENJAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_STATUSNEPROMJENE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_STATUSNEPROMJENEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_STATUSNEPROMJENE' in table 'tblTenderiKupci' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_STATUSNEPROMJENEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_STATUS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_STATUSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_STATUS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_STATUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_IZBROJ() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_IZBROJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_IZBROJ' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_IZBROJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_KONTAKT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_KONTAKTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_KONTAKT' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_KONTAKTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_PODGRANA() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_PODGRANAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_PODGRANA' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_PODGRANAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_AKTIVNOST() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_AKTIVNOSTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_AKTIVNOST' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_AKTIVNOSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_NAPOMENARJESENJE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_NAPOMENARJESENJEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_NAPOMENARJESENJE' in table 'tblTenderiKupci' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_NAPOMENARJESENJEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_PRAVNA() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_PRAVNAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_PRAVNA' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_PRAVNAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_LINK2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_LINK2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_LINK2' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_LINK2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VRSTA() As Integer
            Get
                Return CType(Me(Me.tabletblTenderiKupci.VRSTAColumn),Integer)
            End Get
            Set
                Me(Me.tabletblTenderiKupci.VRSTAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_SIFDJELATNOSTI() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_SIFDJELATNOSTIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_SIFDJELATNOSTI' in table 'tblTenderiKupci' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_SIFDJELATNOSTIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_NAZDJELATNOSTI() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_NAZDJELATNOSTIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_NAZDJELATNOSTI' in table 'tblTenderiKupci' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_NAZDJELATNOSTIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_KATEGORIJA() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_KATEGORIJAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_KATEGORIJA' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_KATEGORIJAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PRED_IME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PRED_IMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PRED_IME' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PRED_IMEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
