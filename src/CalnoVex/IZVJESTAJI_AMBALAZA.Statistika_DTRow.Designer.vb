Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ROEE_DTRow
        Inherits Global.System.Data.DataRow
        
        Private tableROEE_DT As ROEE_DTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function IsF3A_BDNull() As Boolean
            Return Me.IsNull(Me.tableROEE_DT.F3A_BDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub SetF3A_BDNull()
            Me(Me.tableROEE_DT.F3A_BDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Statistika_DTRow
        Inherits Global.System.Data.DataRow
        
        Private tableStatistika_DT As Statistika_DTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableStatistika_DT = CType(Me.Table,Statistika_DTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1_2012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F1_2012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1_2012' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F1_2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2_2012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F2_2012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2_2012' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F2_2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F3_2012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2012' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F3_2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4_2012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F4_2012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4_2012' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F4_2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F5_2012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2012' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F5_2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F6_2012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2012' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F6_2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F7_2012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2012' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F7_2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F8_2012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F8_2012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F8_2012' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F8_2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F9_2012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F9_2012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F9_2012' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F9_2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F10_2012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F10_2012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F10_2012' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F10_2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F11_2012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F11_2012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F11_2012' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F11_2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F12_2012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F12_2012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F12_2012' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F12_2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F13_2012() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F13_2012Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F13_2012' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F13_2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1_2013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F1_2013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1_2013' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F1_2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F3_2013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2013' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F3_2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2_2013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F2_2013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2_2013' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F2_2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F6_2013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2013' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F6_2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F5_2013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2013' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F5_2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4_2013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F4_2013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4_2013' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F4_2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F7_2013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2013' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F7_2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F9_2013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F9_2013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F9_2013' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F9_2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F8_2013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F8_2013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F8_2013' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F8_2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F11_2013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F11_2013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F11_2013' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F11_2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F10_2013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F10_2013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F10_2013' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F10_2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F12_2013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F12_2013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F12_2013' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F12_2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F13_2013() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F13_2013Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F13_2013' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F13_2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F1_2014() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F1_2014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F1_2014' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F1_2014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F3_2014() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F3_2014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F3_2014' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F3_2014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F2_2014() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F2_2014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F2_2014' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F2_2014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F6_2014() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F6_2014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F6_2014' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F6_2014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F5_2014() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F5_2014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F5_2014' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F5_2014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F4_2014() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F4_2014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F4_2014' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F4_2014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F7_2014() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F7_2014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F7_2014' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F7_2014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F9_2014() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F9_2014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F9_2014' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F9_2014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F8_2014() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F8_2014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F8_2014' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F8_2014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property F11_2014() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableStatistika_DT.F11_2014Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'F11_2014' in table 'Statistika_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStatistika_DT.F11_2014Column) = value
            End Set
        End Property
        
    End Class
    
End Class
