Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblTenderiKupciRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOM_VELIKI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOM_VELIKIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOM_VELIKI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOM_VELIKIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOM_HLADJENJE() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOM_HLADJENJEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOM_HLADJENJE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOM_HLADJENJEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOM_MALI() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOM_MALIColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOM_MALI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOM_MALIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOM_IT() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOM_ITColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOM_IT' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOM_ITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOM_MONITORI() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOM_MONITORIColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOM_MONITORI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOM_MONITORIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOM_SIROKE() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOM_SIROKEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOM_SIROKE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOM_SIROKEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOM_TV() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOM_TVColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOM_TV' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOM_TVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOM_OSVJETLJENJE() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOM_OSVJETLJENJEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOM_OSVJETLJENJE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOM_OSVJETLJENJEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOM_SIJALICE() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOM_SIJALICEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOM_SIJALICE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOM_SIJALICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOM_ALATI() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOM_ALATIColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOM_ALATI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOM_ALATIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOM_IGRACKE() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOM_IGRACKEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOM_IGRACKE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOM_IGRACKEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOM_MEDICINSKI() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOM_MEDICINSKIColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOM_MEDICINSKI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOM_MEDICINSKIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOM_NADZOR() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOM_NADZORColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOM_NADZOR' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOM_NADZORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOM_AUTOMATI() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOM_AUTOMATIColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOM_AUTOMATI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOM_AUTOMATIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFO_VELIKI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFO_VELIKIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFO_VELIKI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFO_VELIKIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFO_HLADJENJE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFO_HLADJENJEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFO_HLADJENJE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFO_HLADJENJEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFO_MALI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFO_MALIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFO_MALI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFO_MALIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFO_IT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFO_ITColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFO_IT' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFO_ITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFO_MONITORI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFO_MONITORIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFO_MONITORI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFO_MONITORIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFO_SIROKE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFO_SIROKEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFO_SIROKE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFO_SIROKEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFO_TV() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFO_TVColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFO_TV' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFO_TVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFO_OSVJETLJENJE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFO_OSVJETLJENJEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFO_OSVJETLJENJE' in table 'tblTenderiKupci' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFO_OSVJETLJENJEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFO_SIJALICE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFO_SIJALICEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFO_SIJALICE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFO_SIJALICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFO_ALATI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFO_ALATIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFO_ALATI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFO_ALATIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFO_IGRACKE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFO_IGRACKEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFO_IGRACKE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFO_IGRACKEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFO_MEDICINSKI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFO_MEDICINSKIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFO_MEDICINSKI' in table 'tblTenderiKupci' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFO_MEDICINSKIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFO_NADZOR() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFO_NADZORColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFO_NADZOR' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFO_NADZORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFO_AUTOMATI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFO_AUTOMATIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFO_AUTOMATI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFO_AUTOMATIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO_VELIKI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMO_VELIKIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO_VELIKI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMO_VELIKIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO_HLADJENJE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMO_HLADJENJEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO_HLADJENJE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMO_HLADJENJEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO_MALI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMO_MALIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO_MALI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMO_MALIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO_IT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMO_ITColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO_IT' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMO_ITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO_MONITORI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMO_MONITORIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO_MONITORI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMO_MONITORIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO_SIROKE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMO_SIROKEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO_SIROKE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMO_SIROKEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
