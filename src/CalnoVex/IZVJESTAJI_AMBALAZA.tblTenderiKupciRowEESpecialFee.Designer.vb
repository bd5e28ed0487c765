Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblTenderiKupciRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO_TV() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMO_TVColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO_TV' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMO_TVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO_OSVJETLJENJE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMO_OSVJETLJENJEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO_OSVJETLJENJE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMO_OSVJETLJENJEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO_SIJALICE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMO_SIJALICEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO_SIJALICE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMO_SIJALICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO_ALATI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMO_ALATIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO_ALATI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMO_ALATIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO_IGRACKE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMO_IGRACKEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO_IGRACKE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMO_IGRACKEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO_MEDICINSKI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMO_MEDICINSKIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO_MEDICINSKI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMO_MEDICINSKIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO_NADZOR() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMO_NADZORColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO_NADZOR' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMO_NADZORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO_AUTOMATI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMO_AUTOMATIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO_AUTOMATI' in table 'tblTenderiKupci' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMO_AUTOMATIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMO' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFP_VELIKI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFP_VELIKIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFP_VELIKI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFP_VELIKIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFP_HLADJENJE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFP_HLADJENJEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFP_HLADJENJE' in table 'tblTenderiKupci' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFP_HLADJENJEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFP_MALI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFP_MALIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFP_MALI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFP_MALIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFP_IT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFP_ITColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFP_IT' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFP_ITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFP_MONITORI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFP_MONITORIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFP_MONITORI' in table 'tblTenderiKupci' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFP_MONITORIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFP_SIROKE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFP_SIROKEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFP_SIROKE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFP_SIROKEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFP_TV() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFP_TVColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFP_TV' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFP_TVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFP_OSVJETLJENJE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFP_OSVJETLJENJEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFP_OSVJETLJENJE' in table 'tblTenderiKupci' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFP_OSVJETLJENJEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFP_SIJALICE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFP_SIJALICEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFP_SIJALICE' in table 'tblTenderiKupci' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFP_SIJALICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFP_ALATI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFP_ALATIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFP_ALATI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFP_ALATIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFP_IGRACKE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFP_IGRACKEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFP_IGRACKE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFP_IGRACKEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFP_MEDICINSKI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFP_MEDICINSKIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFP_MEDICINSKI' in table 'tblTenderiKupci' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFP_MEDICINSKIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFP_NADZOR() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFP_NADZORColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFP_NADZOR' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFP_NADZORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KOEFP_AUTOMATI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KOEFP_AUTOMATIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KOEFP_AUTOMATI' in table 'tblTenderiKupci' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KOEFP_AUTOMATIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP_VELIKI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMP_VELIKIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP_VELIKI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMP_VELIKIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP_HLADJENJE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMP_HLADJENJEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP_HLADJENJE' in table 'tblTenderiKupci' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMP_HLADJENJEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP_MALI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMP_MALIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP_MALI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMP_MALIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP_IT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMP_ITColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP_IT' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMP_ITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP_MONITORI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMP_MONITORIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP_MONITORI' in table 'tblTenderiKupci' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMP_MONITORIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP_SIROKE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMP_SIROKEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP_SIROKE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMP_SIROKEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP_TV() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMP_TVColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP_TV' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMP_TVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP_OSVJETLJENJE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMP_OSVJETLJENJEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP_OSVJETLJENJE' in table 'tblTenderiKupci' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMP_OSVJETLJENJEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP_SIJALICE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMP_SIJALICEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP_SIJALICE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMP_SIJALICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP_ALATI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMP_ALATIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP_ALATI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMP_ALATIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP_IGRACKE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMP_IGRACKEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP_IGRACKE' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMP_IGRACKEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
