Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT_Statistika_KeseRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2_2018_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F2_2018_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2_2018_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F2_2018_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2_2018_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F2_2018_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2_2018_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F2_2018_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2016_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F3_2016_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2016_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F3_2016_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2016_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F3_2016_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2016_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F3_2016_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2017_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F3_2017_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2017_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F3_2017_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2017_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F3_2017_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2017_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F3_2017_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2018_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F3_2018_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2018_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F3_2018_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2018_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F3_2018_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2018_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F3_2018_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4_2016_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F4_2016_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4_2016_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F4_2016_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4_2016_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F4_2016_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4_2016_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F4_2016_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4_2017_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F4_2017_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4_2017_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F4_2017_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4_2017_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F4_2017_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4_2017_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F4_2017_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4_2018_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F4_2018_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4_2018_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F4_2018_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4_2018_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F4_2018_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4_2018_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F4_2018_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2016_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F5_2016_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2016_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F5_2016_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2016_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F5_2016_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2016_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F5_2016_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2017_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F5_2017_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2017_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F5_2017_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2017_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F5_2017_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2017_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F5_2017_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2018_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F5_2018_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2018_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F5_2018_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2018_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F5_2018_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2018_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F5_2018_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2016_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F6_2016_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2016_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F6_2016_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2016_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F6_2016_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2016_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F6_2016_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2017_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F6_2017_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2017_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F6_2017_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2017_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F6_2017_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2017_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F6_2017_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2018_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F6_2018_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2018_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F6_2018_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2018_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F6_2018_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2018_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F6_2018_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2016_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F7_2016_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2016_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F7_2016_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2016_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F7_2016_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2016_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F7_2016_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2017_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F7_2017_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2017_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F7_2017_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2017_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F7_2017_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2017_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F7_2017_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2018_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F7_2018_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2018_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F7_2018_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2018_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F7_2018_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2018_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F7_2018_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F8_2016_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F8_2016_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F8_2016_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F8_2016_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F8_2016_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F8_2016_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F8_2016_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F8_2016_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F8_2017_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F8_2017_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F8_2017_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F8_2017_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F8_2017_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F8_2017_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F8_2017_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F8_2017_2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
