Option Strict Off
Option Explicit On

Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTX_EvaluacijaNovaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_NAPOMENA() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_NAPOMENAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_NAPOMENA' in table 'DTX_EvaluacijaNova' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_NAPOMENAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_05C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_05CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_05C' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_05CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_05B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_05BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_05B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_05BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_05A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_05AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_05A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_05AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_05BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_05BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_05BODOVI' in table 'DTX_EvaluacijaNova' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_05BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_05PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_05PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_05PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_05PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_05MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_05MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_05MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_05MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_04B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_04BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_04B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_04BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_04A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_04AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_04A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_04AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_04BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_04BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_04BODOVI' in table 'DTX_EvaluacijaNova' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_04BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_04PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_04PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_04PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_04PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_04MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_04MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_04MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_04MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_03E() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_03EColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_03E' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_03EColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_03D() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_03DColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_03D' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_03DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_03C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_03CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_03C' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_03CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_03B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_03BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_03B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_03BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_03A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_03AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_03A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_03AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_03BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_03BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_03BODOVI' in table 'DTX_EvaluacijaNova' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_03BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_03PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_03PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_03PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_03PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_03MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_03MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_03MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_03MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_02B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_02BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_02B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_02BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_02A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_02AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_02A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_02AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_02BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_02BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_02BODOVI' in table 'DTX_EvaluacijaNova' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_02BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_02PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_02PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_02PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_02PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_02MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_02MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_02MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_02MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_01D() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_01DColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_01D' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_01DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_01C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_01CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_01C' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_01CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_01B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_01BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_01B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_01BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_01A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_01AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_01A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_01AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_01BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_01BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_01BODOVI' in table 'DTX_EvaluacijaNova' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_01BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_01PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_01PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_01PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_01PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV3_01MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV3_01MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV3_01MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV3_01MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV4_NAPOMENA() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV4_NAPOMENAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV4_NAPOMENA' in table 'DTX_EvaluacijaNova' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV4_NAPOMENAColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
