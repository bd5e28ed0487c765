Option Strict Off
Option Explicit On

Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTX_RevolvingRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV7_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV7_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV7_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV7_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV2_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV2_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV2_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV2_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV3_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV3_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV3_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV3_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV4_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV4_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV4_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV4_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV5_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV5_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV5_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV5_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV6_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV6_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV6_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV6_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV7_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV7_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV7_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV7_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_TOTAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_TOTALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_TOTAL' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_TOTAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_TOTALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_TOTAL' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_SVE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_SVEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_SVE' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_SVEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_SVE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_SVEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_SVE' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_SVEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_SVE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_SVEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_SVE' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_SVEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SVE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SVEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SVE' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SVEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EVALUATOR2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EVALUATOR2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EVALUATOR2' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EVALUATOR2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EVALUATOR3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EVALUATOR3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EVALUATOR3' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EVALUATOR3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EVALUATOR4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EVALUATOR4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EVALUATOR4' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EVALUATOR4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EVALUATOR5() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EVALUATOR5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EVALUATOR5' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EVALUATOR5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EVALUATOR6() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EVALUATOR6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EVALUATOR6' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EVALUATOR6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EVALUATOR7() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EVALUATOR7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EVALUATOR7' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EVALUATOR7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property UGOVORENO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.UGOVORENOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UGOVORENO' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.UGOVORENOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Vrijednost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.VrijednostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vrijednost' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.VrijednostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Sufinansiranje() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SufinansiranjeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sufinansiranje' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SufinansiranjeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Trazeno() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TrazenoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Trazeno' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TrazenoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ostali() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.OstaliColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ostali' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.OstaliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property RANG() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.RANGColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RANG' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.RANGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Regija() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.RegijaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Regija' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.RegijaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PartnerAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.PartnerAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnerAddress' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.PartnerAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PartnerPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.PartnerPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnerPhone' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.PartnerPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Kontakt() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.KontaktColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Kontakt' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.KontaktColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Prijedlog() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.PrijedlogColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prijedlog' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.PrijedlogColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_03A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_03AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_03A' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_03AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_17A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_17AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_17A' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_17AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FPD_18A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FPD_18AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPD_18A' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FPD_18AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TrazeniPeriodPovrata() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TrazeniPeriodPovrataColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrazeniPeriodPovrata' in table 'DTX_Revolving' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TrazeniPeriodPovrataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GracePeriod() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.GracePeriodColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GracePeriod' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.GracePeriodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function IsTenderIDNull() As Boolean
            Return Me.IsNull(Me.tableDTX_Revolving.TenderIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub SetTenderIDNull()
            Me(Me.tableDTX_Revolving.TenderIDColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
