Option Strict Off
Option Explicit On

Partial Public Class IzvjestajiEvaluacija_DS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ObrazacE04bRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1C6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1C6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1C6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1C6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2MAX6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2MAX6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2MAX6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2MAX6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2PRO6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2PRO6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2PRO6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2PRO6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2BOD6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2BOD6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2BOD6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2BOD6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2A6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2A6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2A6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2A6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2B6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2B6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2B6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2B6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2C6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2C6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2C6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2C6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3MAX6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3MAX6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3MAX6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3MAX6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3BOD6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3BOD6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3BOD6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3BOD6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3PRO6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3PRO6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3PRO6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3PRO6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3A6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3A6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3A6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3A6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4MAX6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4MAX6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4MAX6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4MAX6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4PRO6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4PRO6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4PRO6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4PRO6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4BOD6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4BOD6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4BOD6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4BOD6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4A6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4A6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4A6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4A6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4C6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4C6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4C6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4C6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4B6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4B6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4B6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4B6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5MAX6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5MAX6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5MAX6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5MAX6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5PRO6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5PRO6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5PRO6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5PRO6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5BOD6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5BOD6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5BOD6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5BOD6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5A6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5A6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5A6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5A6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FTOTAL6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.FTOTAL6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTOTAL6' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.FTOTAL6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FTOTAL7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.FTOTAL7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTOTAL7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.FTOTAL7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5A7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5A7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5A7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5A7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5BOD7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5BOD7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5BOD7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5BOD7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5PRO7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5PRO7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5PRO7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5PRO7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5MAX7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5MAX7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5MAX7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5MAX7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4B7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4B7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4B7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4B7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4C7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4C7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4C7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4C7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4A7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4A7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4A7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4A7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4BOD7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4BOD7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4BOD7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4BOD7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4PRO7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4PRO7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4PRO7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4PRO7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4MAX7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4MAX7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4MAX7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4MAX7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3A7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3A7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3A7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3A7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3PRO7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3PRO7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3PRO7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3PRO7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3BOD7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3BOD7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3BOD7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3BOD7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3MAX7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3MAX7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3MAX7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3MAX7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2C7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2C7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2C7' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2C7Column) = value
            End Set
        End Property
        
    End Class
    
End Class
