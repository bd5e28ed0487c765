Option Strict Off
Option Explicit On

Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTX_RevolvingWizardRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTX_RevolvingWizard As DTX_RevolvingWizardDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub SetIsplacenoNull()
            Me(Me.tableDTX_RevolvingWizard.IsplacenoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function IsGRUPANull() As Boolean
            Return Me.IsNull(Me.tableDTX_RevolvingWizard.GRUPAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub SetGRUPANull()
            Me(Me.tableDTX_RevolvingWizard.GRUPAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DTX_RevolvingRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTX_Revolving As DTX_RevolvingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTX_Revolving = CType(Me.Table,DTX_RevolvingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TenderID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TenderIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TenderID' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TenderIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PartnerID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.PartnerIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnerID' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.PartnerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Korisnik() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.KorisnikColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Korisnik' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.KorisnikColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property LokacijaID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.LokacijaIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LokacijaID' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.LokacijaIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VrstaKorisnika() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.VrstaKorisnikaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VrstaKorisnika' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.VrstaKorisnikaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VrstaProjekta() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.VrstaProjektaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VrstaProjekta' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.VrstaProjektaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property KvalifikacijaProjekta() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.KvalifikacijaProjektaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KvalifikacijaProjekta' in table 'DTX_Revolving' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.KvalifikacijaProjektaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NazivProjekta() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.NazivProjektaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NazivProjekta' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.NazivProjektaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Napomena() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.NapomenaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Napomena' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.NapomenaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ProjectID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.ProjectIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProjectID' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.ProjectIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property RedniBroj() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.RedniBrojColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RedniBroj' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.RedniBrojColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BrojProtokola() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.BrojProtokolaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BrojProtokola' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.BrojProtokolaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property IzvorID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.IzvorIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IzvorID' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.IzvorIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_01() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_01Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_01' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_02() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_02Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_02' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_03() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_03Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_03' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_04() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_04Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_04' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_05() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_05Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_05' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_05OPIS() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_05OPISColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_05OPIS' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_05OPISColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_06A() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_06AColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_06A' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_06AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_06B() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_06BColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_06B' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_06BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_07() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_07Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_07' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_08() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_08Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_08' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_09() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_09Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_09' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_10() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_10' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_11() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_11' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_12() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_12' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_13() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_13' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_14() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_14' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_15() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_15' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_16() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_16' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CLAN1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.CLAN1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CLAN1' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.CLAN1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CLAN2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.CLAN2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CLAN2' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.CLAN2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CLAN3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.CLAN3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CLAN3' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.CLAN3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CLAN4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.CLAN4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CLAN4' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.CLAN4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CLAN5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.CLAN5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CLAN5' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.CLAN5Column) = value
            End Set
        End Property
        
    End Class
    
End Class
