Partial Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT_Statistika_KeseRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F26_2018_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F26_2018_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F26_2018_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F26_2018_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F26_2018_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F26_2018_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F26_2018_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F26_2018_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F27_2016_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F27_2016_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F27_2016_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F27_2016_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F27_2016_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F27_2016_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F27_2016_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F27_2016_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F27_2017_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F27_2017_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F27_2017_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F27_2017_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F27_2017_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F27_2017_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F27_2017_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F27_2017_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F27_2018_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F27_2018_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F27_2018_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F27_2018_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F27_2018_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F27_2018_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F27_2018_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F27_2018_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F28_2016_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F28_2016_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F28_2016_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F28_2016_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F28_2016_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F28_2016_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F28_2016_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F28_2016_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F28_2017_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F28_2017_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F28_2017_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F28_2017_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F28_2017_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F28_2017_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F28_2017_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F28_2017_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F28_2018_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F28_2018_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F28_2018_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F28_2018_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F28_2018_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F28_2018_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F28_2018_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F28_2018_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F29_2016_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F29_2016_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F29_2016_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F29_2016_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F29_2016_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F29_2016_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F29_2016_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F29_2016_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F29_2017_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F29_2017_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F29_2017_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F29_2017_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F29_2017_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F29_2017_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F29_2017_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F29_2017_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F29_2018_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F29_2018_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F29_2018_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F29_2018_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F29_2018_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F29_2018_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F29_2018_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F29_2018_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F30_2016_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F30_2016_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F30_2016_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F30_2016_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F30_2016_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F30_2016_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F30_2016_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F30_2016_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F30_2017_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F30_2017_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F30_2017_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F30_2017_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F30_2017_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F30_2017_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F30_2017_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F30_2017_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F30_2018_1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F30_2018_1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F30_2018_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F30_2018_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F30_2018_2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F30_2018_2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F30_2018_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F30_2018_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F1_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1_2019_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F1_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F1_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1_2019_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F1_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F2_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2_2019_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F2_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F2_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2_2019_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F2_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F3_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2019_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F3_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F3_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2019_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F3_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F4_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4_2019_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F4_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F4_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4_2019_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F4_2019_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2019_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F5_2019_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2019_1' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F5_2019_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2019_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT_Statistika_Kese.F5_2019_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2019_2' in table 'DT_Statistika_Kese' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDT_Statistika_Kese.F5_2019_2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
