Option Strict Off
Option Explicit On

Partial Public Class IzvjestajiEvaluacija_DS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ObrazacE04bRow
        Inherits Global.System.Data.DataRow
        
        Private tableObrazacE04b As ObrazacE04bDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PROJECT() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.PROJECTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROJECT' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.PROJECTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NAZIV() As String
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.NAZIVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NAZIV' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.NAZIVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1MAX2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1MAX2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1MAX2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1MAX2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1PRO2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1PRO2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1PRO2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1PRO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1BOD2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1BOD2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1BOD2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1BOD2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1A2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1A2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1A2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1A2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1B2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1B2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1B2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1B2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1C2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1C2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1C2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1C2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2MAX2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2MAX2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2MAX2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2MAX2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2PRO2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2PRO2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2PRO2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2PRO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2BOD2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2BOD2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2BOD2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2BOD2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2A2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2A2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2A2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2A2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2B2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2B2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2B2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2B2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2C2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2C2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2C2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2C2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3MAX2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3MAX2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3MAX2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3MAX2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3PRO2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3PRO2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3PRO2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3PRO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3BOD2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3BOD2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3BOD2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3BOD2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3A2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F3A2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3A2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F3A2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4MAX2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4MAX2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4MAX2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4MAX2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4PRO2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4PRO2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4PRO2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4PRO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4BOD2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4BOD2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4BOD2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4BOD2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4A2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4A2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4A2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4A2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4B2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4B2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4B2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4B2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4C2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F4C2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4C2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F4C2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5MAX2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5MAX2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5MAX2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5MAX2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5PRO2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5PRO2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5PRO2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5PRO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5BOD2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5BOD2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5BOD2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5BOD2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5A2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F5A2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5A2' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F5A2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1MAX3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1MAX3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1MAX3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1MAX3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1PRO3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1PRO3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1PRO3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1PRO3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1BOD3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1BOD3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1BOD3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1BOD3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1A3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1A3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1A3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1A3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1B3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1B3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1B3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1B3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1C3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F1C3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1C3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F1C3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2MAX3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2MAX3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2MAX3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2MAX3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2PRO3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2PRO3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2PRO3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2PRO3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2BOD3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2BOD3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2BOD3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2BOD3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2A3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableObrazacE04b.F2A3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2A3' in table 'ObrazacE04b' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableObrazacE04b.F2A3Column) = value
            End Set
        End Property
        
    End Class
    
End Class
