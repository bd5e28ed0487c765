Option Strict Off
Option Explicit On

Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTX_EvaluacijaNovaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_DIR_NAPOMENA() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_DIR_NAPOMENAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_DIR_NAPOMENA' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_DIR_NAPOMENAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_01MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_01MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_01MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_01MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_NAPOMENA() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_NAPOMENAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_NAPOMENA' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_NAPOMENAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_05C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_05CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_05C' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_05CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_05B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_05BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_05B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_05BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_05A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_05AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_05A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_05AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_05BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_05BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_05BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_05BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_05PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_05PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_05PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_05PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_05MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_05MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_05MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_05MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_04B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_04BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_04B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_04BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_04A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_04AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_04A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_04AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_04BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_04BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_04BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_04BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_04PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_04PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_04PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_04PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_04MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_04MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_04MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_04MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_03E() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_03EColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_03E' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_03EColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_03D() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_03DColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_03D' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_03DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_03C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_03CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_03C' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_03CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_03B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_03BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_03B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_03BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_03A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_03AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_03A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_03AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_03BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_03BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_03BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_03BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_03PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_03PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_03PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_03PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_03MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_03MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_03MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_03MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_02B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_02BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_02B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_02BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_02A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_02AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_02A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_02AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_02BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_02BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_02BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_02BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_02PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_02PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_02PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_02PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_02MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_02MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_02MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_02MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_01D() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_01DColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_01D' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_01DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_01C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_01CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_01C' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_01CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_01B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_01BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_01B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_01BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_01A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_01AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_01A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_01AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_01BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_01BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_01BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_01BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV2_01PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV2_01PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV2_01PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV2_01PROSColumn) = value
            End Set
        End Property
        
    End Class
    
    
End Class
