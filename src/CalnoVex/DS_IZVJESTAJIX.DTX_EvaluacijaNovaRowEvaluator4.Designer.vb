Option Strict Off
Option Explicit On

Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTX_EvaluacijaNovaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_05C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_05CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_05C' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_05CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_05B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_05BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_05B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_05BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_05A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_05AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_05A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_05AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_05BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_05BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_05BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_05BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_05PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_05PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_05PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_05PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_05MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_05MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_05MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_05MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_04B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_04BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_04B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_04BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_04A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_04AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_04A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_04AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_04BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_04BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_04BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_04BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_04PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_04PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_04PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_04PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_04MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_04MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_04MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_04MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_03E() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_03EColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_03E' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_03EColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_03D() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_03DColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_03D' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_03DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_03C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_03CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_03C' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_03CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_03B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_03BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_03B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_03BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_03A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_03AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_03A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_03AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_03BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_03BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_03BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_03BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_03PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_03PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_03PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_03PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_03MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_03MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_03MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_03MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_02B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_02BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_02B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_02BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_02A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_02AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_02A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_02AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_02BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_02BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_02BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_02BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_02PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_02PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_02PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_02PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_02MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_02MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_02MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_02MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_01D() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_01DColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_01D' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_01DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_01C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_01CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_01C' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_01CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_01B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_01BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_01B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_01BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_01A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_01AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_01A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_01AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_01BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_01BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_01BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_01BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_01PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_01PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_01PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_01PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_01MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_01MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_01MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_01MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_PRE_17() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_PRE_17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_PRE_17' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_PRE_17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_PRE_17_NAZIV() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_PRE_17_NAZIVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_PRE_17_NAZIV' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_PRE_17_NAZIVColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
