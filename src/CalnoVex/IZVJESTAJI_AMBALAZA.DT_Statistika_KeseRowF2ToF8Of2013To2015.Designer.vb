Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT_Statistika_KeseRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT_Statistika_Kese As DT_Statistika_KeseDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4_2015_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F4_2015_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4_2015_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F4_2015_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2015_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F5_2015_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2015_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F5_2015_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2015_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F5_2015_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2015_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F5_2015_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2014_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F5_2014_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2014_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F5_2014_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2014_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F5_2014_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2014_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F5_2014_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2013_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F5_2013_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2013_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F5_2013_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2013_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F5_2013_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2013_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F5_2013_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4_2015_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F4_2015_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4_2015_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F4_2015_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2013_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F3_2013_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2013_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F3_2013_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2013_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F3_2013_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2013_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F3_2013_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2014_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F3_2014_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2014_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F3_2014_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2014_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F3_2014_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2014_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F3_2014_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2015_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F3_2015_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2015_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F3_2015_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2015_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F3_2015_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2015_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F3_2015_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2_2013_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F2_2013_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2_2013_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F2_2013_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2_2013_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F2_2013_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2_2013_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F2_2013_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2_2014_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F2_2014_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2_2014_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F2_2014_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2_2014_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F2_2014_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2_2014_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F2_2014_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2_2015_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F2_2015_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2_2015_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F2_2015_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2_2015_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F2_2015_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2_2015_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F2_2015_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2013_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F6_2013_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2013_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F6_2013_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2013_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F6_2013_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2013_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F6_2013_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2014_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F6_2014_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2014_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F6_2014_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2014_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F6_2014_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2014_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F6_2014_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2015_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F6_2015_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2015_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F6_2015_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2015_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F6_2015_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2015_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F6_2015_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2013_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F7_2013_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2013_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F7_2013_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2013_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F7_2013_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2013_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F7_2013_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2014_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F7_2014_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2014_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F7_2014_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2014_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F7_2014_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2014_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F7_2014_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2015_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F7_2015_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2015_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F7_2015_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2015_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F7_2015_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2015_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F7_2015_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F8_2013_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F8_2013_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F8_2013_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F8_2013_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F8_2013_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F8_2013_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F8_2013_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F8_2013_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F8_2014_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F8_2014_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F8_2014_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F8_2014_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F8_2014_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F8_2014_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F8_2014_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F8_2014_2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
