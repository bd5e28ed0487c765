Option Strict Off
Option Explicit On

Partial Public Class PIzvjestaji
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtVirmaniRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPO9() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BPO9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPO9' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BPO9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPO10() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BPO10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPO10' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BPO10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPO11() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BPO11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPO11' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BPO11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPO12() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BPO12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPO12' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BPO12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPO13() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BPO13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPO13' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BPO13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VRSTAP1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.VRSTAP1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRSTAP1' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.VRSTAP1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VRSTAP2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.VRSTAP2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRSTAP2' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.VRSTAP2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VRSTAP3() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.VRSTAP3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRSTAP3' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.VRSTAP3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VRSTAP4() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.VRSTAP4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRSTAP4' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.VRSTAP4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VRSTAP5() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.VRSTAP5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRSTAP5' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.VRSTAP5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VRSTAP6() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.VRSTAP6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VRSTAP6' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.VRSTAP6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OPCINA1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.OPCINA1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OPCINA1' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.OPCINA1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OPCINA2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.OPCINA2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OPCINA2' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.OPCINA2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OPCINA3() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.OPCINA3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OPCINA3' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.OPCINA3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BUORG1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BUORG1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUORG1' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BUORG1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BUORG2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BUORG2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUORG2' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BUORG2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BUORG3() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BUORG3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUORG3' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BUORG3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BUORG4() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BUORG4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUORG4' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BUORG4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BUORG5() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BUORG5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUORG5' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BUORG5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BUORG6() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BUORG6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUORG6' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BUORG6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BUORG7() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BUORG7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BUORG7' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BUORG7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PNB1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.PNB1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNB1' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.PNB1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PNB2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.PNB2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNB2' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.PNB2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PNB3() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.PNB3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNB3' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.PNB3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PNB4() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.PNB4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNB4' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.PNB4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PNB5() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.PNB5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNB5' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.PNB5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PNB6() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.PNB6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNB6' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.PNB6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PNB7() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.PNB7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNB7' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.PNB7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PNB8() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.PNB8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNB8' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.PNB8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PNB9() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.PNB9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNB9' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.PNB9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PNB10() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.PNB10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PNB10' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.PNB10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OD1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.OD1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OD1' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.OD1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OD2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.OD2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OD2' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.OD2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OD3() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.OD3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OD3' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.OD3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OD4() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.OD4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OD4' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.OD4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OD5() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.OD5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OD5' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.OD5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OD6() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.OD6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OD6' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.OD6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DO1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.DO1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DO1' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.DO1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DO2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.DO2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DO2' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.DO2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
