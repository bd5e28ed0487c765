Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTX_EvaluacijaNovaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV5_05PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV5_05PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV5_05PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV5_05PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV5_05BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV5_05BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV5_05BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV5_05BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV5_05A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV5_05AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV5_05A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV5_05AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV5_05B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV5_05BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV5_05B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV5_05BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV5_05C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV5_05CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV5_05C' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV5_05CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV5_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV5_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV5_BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV5_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV5_NAPOMENA() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV5_NAPOMENAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV5_NAPOMENA' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV5_NAPOMENAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_NAPOMENA() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_NAPOMENAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_NAPOMENA' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_NAPOMENAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_05C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_05CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_05C' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_05CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_05B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_05BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_05B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_05BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_05A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_05AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_05A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_05AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_05BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_05BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_05BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_05BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_05PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_05PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_05PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_05PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_05MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_05MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_05MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_05MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_04B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_04BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_04B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_04BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_04A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_04AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_04A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_04AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_04BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_04BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_04BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_04BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_04PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_04PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_04PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_04PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_04MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_04MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_04MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_04MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_03E() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_03EColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_03E' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_03EColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_03D() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_03DColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_03D' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_03DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_03C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_03CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_03C' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_03CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_03B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_03BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_03B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_03BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_03A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_03AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_03A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_03AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_03BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_03BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_03BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_03BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_03PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_03PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_03PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_03PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_03MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_03MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_03MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_03MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_02B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_02BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_02B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_02BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_02A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_02AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_02A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_02AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_02BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_02BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_02BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_02BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_02PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_02PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_02PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_02PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_02MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_02MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_02MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_02MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV6_01D() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV6_01DColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV6_01D' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV6_01DColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
