Option Strict Off
Option Explicit On

Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTX_RevolvingRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_06_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_06_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_06_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_06_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_06_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_06_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_06_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_06_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_07_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_07_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_07_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_07_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_07_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_07_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_07_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_07_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_08_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_08_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_08_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_08_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_08_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_08_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_08_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_08_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_09_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_09_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_09_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_09_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_09_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_09_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_09_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_09_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_10_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_10_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_10_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_10_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_10_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_10_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_10_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_10_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV1_01_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV1_01_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV1_01_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV1_01_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV1_01_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV1_01_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV1_01_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV1_01_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV1_02_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV1_02_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV1_02_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV1_02_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV1_02_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV1_02_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV1_02_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV1_02_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV1_03_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV1_03_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV1_03_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV1_03_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV1_03_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV1_03_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV1_03_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV1_03_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV1_04_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV1_04_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV1_04_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV1_04_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV1_04_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV1_04_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV1_04_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV1_04_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV1_05_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV1_05_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV1_05_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV1_05_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV1_05_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV1_05_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV1_05_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV1_05_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SOC_EV1_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.SOC_EV1_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOC_EV1_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.SOC_EV1_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV2_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV2_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV2_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV2_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV3_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV3_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV3_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV3_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV4_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV4_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV4_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV4_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV5_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV5_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV5_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV5_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV6_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV6_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV6_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV6_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV7_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV7_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV7_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV7_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV2_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV2_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV2_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV2_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV3_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV3_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV3_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV3_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV4_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV4_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV4_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV4_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV5_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV5_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV5_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV5_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV6_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV6_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV6_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV6_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
