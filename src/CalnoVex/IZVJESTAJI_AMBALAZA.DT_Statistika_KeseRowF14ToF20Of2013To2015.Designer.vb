Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT_Statistika_KeseRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F14_2015_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F14_2015_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F14_2015_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F14_2015_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F14_2015_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F14_2015_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F14_2015_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F14_2015_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F15_2013_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F15_2013_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F15_2013_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F15_2013_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F15_2013_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F15_2013_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F15_2013_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F15_2013_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F15_2014_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F15_2014_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F15_2014_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F15_2014_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F15_2014_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F15_2014_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F15_2014_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F15_2014_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F15_2015_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F15_2015_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F15_2015_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F15_2015_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F15_2015_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F15_2015_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F15_2015_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F15_2015_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F16_2013_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F16_2013_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F16_2013_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F16_2013_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F16_2013_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F16_2013_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F16_2013_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F16_2013_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F16_2014_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F16_2014_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F16_2014_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F16_2014_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F16_2014_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F16_2014_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F16_2014_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F16_2014_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F16_2015_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F16_2015_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F16_2015_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F16_2015_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F16_2015_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F16_2015_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F16_2015_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F16_2015_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F17_2013_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F17_2013_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F17_2013_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F17_2013_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F17_2013_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F17_2013_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F17_2013_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F17_2013_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F17_2014_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F17_2014_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F17_2014_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F17_2014_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F17_2014_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F17_2014_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F17_2014_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F17_2014_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F17_2015_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F17_2015_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F17_2015_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F17_2015_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F17_2015_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F17_2015_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F17_2015_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F17_2015_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F18_2013_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F18_2013_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F18_2013_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F18_2013_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F18_2013_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F18_2013_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F18_2013_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F18_2013_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F18_2014_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F18_2014_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F18_2014_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F18_2014_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F18_2014_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F18_2014_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F18_2014_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F18_2014_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F18_2015_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F18_2015_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F18_2015_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F18_2015_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F18_2015_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F18_2015_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F18_2015_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F18_2015_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F19_2013_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F19_2013_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F19_2013_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F19_2013_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F19_2013_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F19_2013_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F19_2013_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F19_2013_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F19_2014_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F19_2014_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F19_2014_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F19_2014_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F19_2014_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F19_2014_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F19_2014_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F19_2014_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F19_2015_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F19_2015_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F19_2015_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F19_2015_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F19_2015_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F19_2015_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F19_2015_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F19_2015_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F20_2013_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F20_2013_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F20_2013_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F20_2013_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F20_2013_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F20_2013_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F20_2013_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F20_2013_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F20_2014_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F20_2014_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F20_2014_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F20_2014_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F20_2014_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F20_2014_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F20_2014_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F20_2014_2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
