Option Strict Off
Option Explicit On

Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTX_EvaluacijaNovaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_02B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_02BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_02B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_02BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_03MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_03MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_03MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_03MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_03PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_03PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_03PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_03PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_03BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_03BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_03BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_03BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_03A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_03AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_03A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_03AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_03B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_03BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_03B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_03BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_03C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_03CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_03C' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_03CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_03D() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_03DColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_03D' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_03DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_03E() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_03EColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_03E' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_03EColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_04MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_04MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_04MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_04MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_04PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_04PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_04PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_04PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_04BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_04BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_04BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_04BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_04A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_04AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_04A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_04AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_04B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_04BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_04B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_04BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_05MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_05MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_05MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_05MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_05PROS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_05PROSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_05PROS' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_05PROSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_05BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_05BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_05BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_05BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_05A() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_05AColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_05A' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_05AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_05B() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_05BColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_05B' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_05BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_05C() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_05CColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_05C' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_05CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_BODOVI' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_EV1_NAPOMENA() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_EV1_NAPOMENAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_EV1_NAPOMENA' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_EV1_NAPOMENAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_DIR_01MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_DIR_01MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_DIR_01MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_DIR_01MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_DIR_01KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_DIR_01KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_DIR_01KOEF' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_DIR_01KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_DIR_01UKUPNO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_DIR_01UKUPNOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_DIR_01UKUPNO' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_DIR_01UKUPNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_DIR_02MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_DIR_02MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_DIR_02MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_DIR_02MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_DIR_02KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_DIR_02KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_DIR_02KOEF' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_DIR_02KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_DIR_02UKUPNO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_DIR_02UKUPNOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_DIR_02UKUPNO' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_DIR_02UKUPNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_DIR_03MAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_DIR_03MAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_DIR_03MAX' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_DIR_03MAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_DIR_03KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_DIR_03KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_DIR_03KOEF' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_DIR_03KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_DIR_03UKUPNO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_DIR_03UKUPNOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_DIR_03UKUPNO' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_DIR_03UKUPNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_DIR_UKUPNO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_DIR_UKUPNOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_DIR_UKUPNO' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_DIR_UKUPNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_KOM_UKUPNO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_KOM_UKUPNOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_KOM_UKUPNO' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_KOM_UKUPNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property N_UKUPNO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_EvaluacijaNova.N_UKUPNOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N_UKUPNO' in table 'DTX_EvaluacijaNova' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_EvaluacijaNova.N_UKUPNOColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
