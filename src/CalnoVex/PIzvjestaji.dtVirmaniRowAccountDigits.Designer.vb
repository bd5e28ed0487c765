Option Strict Off
Option Explicit On

Partial Public Class PIzvjestaji
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtVirmaniRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtVirmani As dtVirmaniDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R101() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R101Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R101' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R101Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R102() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R102Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R102' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R102Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R103() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R103Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R103' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R103Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R104() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R104Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R104' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R104Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R105() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R105Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R105' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R105Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R106() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R106Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R106' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R106Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R107() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R107Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R107' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R107Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R108() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R108Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R108' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R108Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R109() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R109Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R109' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R109Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R110() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R110Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R110' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R110Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R111() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R111Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R111' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R111Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R112() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R112Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R112' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R112Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R113() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R113Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R113' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R113Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R114() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R114Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R114' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R114Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R115() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R115Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R115' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R115Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R116() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R116Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R116' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R116Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R201() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R201Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R201' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R201Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R202() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R202Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R202' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R202Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R203() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R203Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R203' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R203Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R204() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R204Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R204' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R204Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R205() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R205Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R205' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R205Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R206() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R206Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R206' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R206Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R207() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R207Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R207' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R207Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R208() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R208Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R208' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R208Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R209() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R209Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R209' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R209Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R210() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R210Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R210' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R210Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R211() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R211Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R211' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R211Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R212() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R212Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R212' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R212Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R213() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R213Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R213' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R213Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R214() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R214Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R214' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R214Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R215() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R215Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R215' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R215Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property R216() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.R216Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'R216' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.R216Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPO1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BPO1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPO1' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BPO1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPO2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BPO2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPO2' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BPO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPO3() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BPO3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPO3' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BPO3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPO4() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BPO4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPO4' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BPO4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPO5() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BPO5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPO5' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BPO5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPO6() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BPO6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPO6' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BPO6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPO7() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BPO7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPO7' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BPO7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property BPO8() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtVirmani.BPO8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPO8' in table 'dtVirmani' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtVirmani.BPO8Column) = value
            End Set
        End Property
        
    End Class
    
End Class
