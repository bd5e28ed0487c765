Option Strict Off
Option Explicit On

Partial Public Class IzvjestajiEvaluacija_DS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ObrazacE04bRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4C4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4C4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4C4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4C4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5MAX4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5MAX4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5MAX4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5MAX4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5PRO4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5PRO4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5PRO4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5PRO4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5BOD4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5BOD4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5BOD4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5BOD4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5A4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5A4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5A4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5A4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FTOTAL4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.FTOTAL4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTOTAL4' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.FTOTAL4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1MAX5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1MAX5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1MAX5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1MAX5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1PRO5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1PRO5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1PRO5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1PRO5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1BOD5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1BOD5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1BOD5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1BOD5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1A5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1A5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1A5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1A5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1B5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1B5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1B5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1B5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1C5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1C5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1C5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1C5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2MAX5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2MAX5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2MAX5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2MAX5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2PRO5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2PRO5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2PRO5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2PRO5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2BOD5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2BOD5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2BOD5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2BOD5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2A5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2A5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2A5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2A5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2B5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2B5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2B5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2B5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2C5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2C5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2C5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2C5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3MAX5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3MAX5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3MAX5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3MAX5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3BOD5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3BOD5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3BOD5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3BOD5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3PRO5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3PRO5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3PRO5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3PRO5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3A5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3A5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3A5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3A5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4MAX5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4MAX5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4MAX5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4MAX5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4PRO5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4PRO5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4PRO5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4PRO5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4BOD5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4BOD5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4BOD5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4BOD5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4A5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4A5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4A5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4A5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4B5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4B5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4B5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4B5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4C5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4C5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4C5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4C5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5MAX5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5MAX5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5MAX5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5MAX5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5PRO5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5PRO5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5PRO5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5PRO5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5BOD5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5BOD5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5BOD5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5BOD5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5A5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5A5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5A5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5A5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FTOTAL5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.FTOTAL5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTOTAL5' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.FTOTAL5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1MAX6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1MAX6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1MAX6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1MAX6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1PRO6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1PRO6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1PRO6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1PRO6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1BOD6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1BOD6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1BOD6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1BOD6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1A6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1A6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1A6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1A6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1B6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1B6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1B6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1B6Column) = value
            End Set
        End Property
        
    End Class
    
End Class
