Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT_Statistika_KeseRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F6_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2019_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F6_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F6_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2019_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F6_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F7_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2019_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F7_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F7_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2019_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F7_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F8_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F8_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F8_2019_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F8_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F8_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F8_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F8_2019_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F8_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F9_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F9_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F9_2019_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F9_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F9_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F9_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F9_2019_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F9_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F10_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F10_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F10_2019_1' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F10_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F10_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F10_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F10_2019_2' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F10_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F11_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F11_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F11_2019_1' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F11_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F11_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F11_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F11_2019_2' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F11_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F12_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F12_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F12_2019_1' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F12_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F12_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F12_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F12_2019_2' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F12_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F13_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F13_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F13_2019_1' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F13_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F13_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F13_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F13_2019_2' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F13_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F14_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F14_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F14_2019_1' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F14_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F14_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F14_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F14_2019_2' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F14_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F15_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F15_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F15_2019_1' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F15_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F15_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F15_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F15_2019_2' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F15_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F16_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F16_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F16_2019_1' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F16_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F16_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F16_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F16_2019_2' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F16_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F17_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F17_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F17_2019_1' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F17_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F17_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F17_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F17_2019_2' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F17_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F18_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F18_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F18_2019_1' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F18_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F18_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F18_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F18_2019_2' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F18_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F19_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F19_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F19_2019_1' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F19_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F19_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F19_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F19_2019_2' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F19_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F20_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F20_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F20_2019_1' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F20_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F20_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F20_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F20_2019_2' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F20_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F21_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F21_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F21_2019_1' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F21_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F21_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F21_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F21_2019_2' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F21_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F22_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F22_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F22_2019_1' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F22_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F22_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F22_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F22_2019_2' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F22_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F23_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F23_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F23_2019_1' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F23_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F23_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F23_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F23_2019_2' in table 'DT_Statistika_Kese' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F23_2019_2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
