Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_ZAGADJIVACI
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT_ObracniIspustiRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT_ObracniIspusti As DT_ObracniIspustiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ADRESA() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.ADRESAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ADRESA' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.ADRESAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BROJ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.BROJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BROJ' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.BROJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property UKUPNO() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.UKUPNOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UKUPNO' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.UKUPNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property POPUST() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.POPUSTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POPUST' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.POPUSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OBAVEZA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.OBAVEZAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBAVEZA' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.OBAVEZAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SO2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.SO2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO2' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.SO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NO2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.NO2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NO2' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.NO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PRASINA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.PRASINAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRASINA' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.PRASINAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SO2_E() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.SO2_EColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO2_E' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.SO2_EColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SO2_ET() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.SO2_ETColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO2_ET' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.SO2_ETColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SO2_P() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.SO2_PColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO2_P' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.SO2_PColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SO2_N1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.SO2_N1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO2_N1' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.SO2_N1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SO2_K1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.SO2_K1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO2_K1' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.SO2_K1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SO2_K2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.SO2_K2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO2_K2' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.SO2_K2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SO2_K3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.SO2_K3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO2_K3' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.SO2_K3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SO2_N() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.SO2_NColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO2_N' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.SO2_NColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NO2_E() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.NO2_EColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NO2_E' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.NO2_EColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NO2_ET() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.NO2_ETColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NO2_ET' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.NO2_ETColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NO2_P() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.NO2_PColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NO2_P' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.NO2_PColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NO2_N1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.NO2_N1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NO2_N1' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.NO2_N1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NO2_K1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.NO2_K1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NO2_K1' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.NO2_K1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NO2_K2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.NO2_K2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NO2_K2' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.NO2_K2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NO2_K3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.NO2_K3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NO2_K3' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.NO2_K3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NO2_N() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.NO2_NColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NO2_N' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.NO2_NColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PR_E() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.PR_EColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PR_E' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.PR_EColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PR_ET() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.PR_ETColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PR_ET' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.PR_ETColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PR_P() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.PR_PColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PR_P' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.PR_PColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PR_N1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.PR_N1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PR_N1' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.PR_N1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PR_K1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.PR_K1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PR_K1' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.PR_K1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PR_K2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.PR_K2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PR_K2' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.PR_K2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PR_K3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.PR_K3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PR_K3' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.PR_K3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PR_N() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.PR_NColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PR_N' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.PR_NColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TOTAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.TOTALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NAZIVISPUSTA() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.NAZIVISPUSTAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NAZIVISPUSTA' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.NAZIVISPUSTAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ISPUST() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.ISPUSTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISPUST' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.ISPUSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NAPOMENARJESENJE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_ObracniIspusti.NAPOMENARJESENJEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NAPOMENARJESENJE' in table 'DT_ObracniIspusti' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_ObracniIspusti.NAPOMENARJESENJEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function IsGODINANull() As Boolean
            Return Me.IsNull(Me.tableDT_ObracniIspusti.GODINAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub SetGODINANull()
            Me(Me.tableDT_ObracniIspusti.GODINAColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
