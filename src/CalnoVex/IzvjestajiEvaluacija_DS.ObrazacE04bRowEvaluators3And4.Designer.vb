Option Strict Off
Option Explicit On

Partial Public Class IzvjestajiEvaluacija_DS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ObrazacE04bRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2B3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2B3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2B3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2B3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2C3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2C3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2C3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2C3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3MAX3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3MAX3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3MAX3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3MAX3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3BOD3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3BOD3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3BOD3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3BOD3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3PRO3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3PRO3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3PRO3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3PRO3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3A3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3A3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3A3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3A3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4MAX3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4MAX3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4MAX3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4MAX3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4PRO3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4PRO3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4PRO3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4PRO3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4BOD3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4BOD3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4BOD3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4BOD3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4A3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4A3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4A3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4A3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4B3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4B3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4B3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4B3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4C3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4C3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4C3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4C3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5MAX3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5MAX3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5MAX3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5MAX3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5PRO3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5PRO3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5PRO3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5PRO3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5BOD3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5BOD3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5BOD3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5BOD3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5A3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5A3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5A3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5A3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FTOTAL3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.FTOTAL3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTOTAL3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.FTOTAL3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1MAX4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1MAX4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1MAX4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1MAX4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1PRO4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1PRO4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1PRO4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1PRO4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1BOD4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1BOD4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1BOD4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1BOD4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1A4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1A4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1A4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1A4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1B4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1B4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1B4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1B4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1C4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1C4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1C4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1C4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2MAX4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2MAX4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2MAX4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2MAX4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2PRO4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2PRO4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2PRO4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2PRO4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2BOD4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2BOD4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2BOD4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2BOD4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2A4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2A4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2A4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2A4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2B4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2B4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2B4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2B4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2C4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2C4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2C4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2C4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3MAX4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3MAX4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3MAX4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3MAX4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3BOD4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3BOD4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3BOD4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3BOD4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3PRO4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3PRO4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3PRO4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3PRO4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3A4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3A4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3A4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3A4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4MAX4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4MAX4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4MAX4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4MAX4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4PRO4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4PRO4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4PRO4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4PRO4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4BOD4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4BOD4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4BOD4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4BOD4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4A4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4A4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4A4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4A4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4B4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4B4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4B4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4B4Column) = value
            End Set
        End Property
        
    End Class
    
End Class
