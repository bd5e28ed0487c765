Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblTenderiKupciRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP_MEDICINSKI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMP_MEDICINSKIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP_MEDICINSKI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMP_MEDICINSKIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP_NADZOR() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMP_NADZORColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP_NADZOR' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMP_NADZORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP_AUTOMATI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMP_AUTOMATIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP_AUTOMATI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMP_AUTOMATIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KMP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KMP' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property E_KM() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.E_KMColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E_KM' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.E_KMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Z_DOPUNA() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.Z_DOPUNAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Z_DOPUNA' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.Z_DOPUNAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PAPIR_PS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PAPIR_PSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PAPIR_PS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PAPIR_PSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PAPIR_UU() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PAPIR_UUColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PAPIR_UU' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PAPIR_UUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PAPIR_UP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PAPIR_UPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PAPIR_UP' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PAPIR_UPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PAPIR_UI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PAPIR_UIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PAPIR_UI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PAPIR_UIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PAPIR_PL_NEP_FBIH() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PAPIR_PL_NEP_FBIHColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PAPIR_PL_NEP_FBIH' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PAPIR_PL_NEP_FBIHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PAPIR_PL_NEP_RS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PAPIR_PL_NEP_RSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PAPIR_PL_NEP_RS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PAPIR_PL_NEP_RSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PAPIR_PL_NEP_BD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PAPIR_PL_NEP_BDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PAPIR_PL_NEP_BD' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PAPIR_PL_NEP_BDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PAPIR_PL_POV_FBIH() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PAPIR_PL_POV_FBIHColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PAPIR_PL_POV_FBIH' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PAPIR_PL_POV_FBIHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PAPIR_PL_POV_RS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PAPIR_PL_POV_RSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PAPIR_PL_POV_RS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PAPIR_PL_POV_RSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PAPIR_PL_POV_BD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PAPIR_PL_POV_BDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PAPIR_PL_POV_BD' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PAPIR_PL_POV_BDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PAPIR_ZS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PAPIR_ZSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PAPIR_ZS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PAPIR_ZSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PLASTIKA_PS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PLASTIKA_PSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PLASTIKA_PS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PLASTIKA_PSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PLASTIKA_UU() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PLASTIKA_UUColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PLASTIKA_UU' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PLASTIKA_UUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PLASTIKA_UP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PLASTIKA_UPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PLASTIKA_UP' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PLASTIKA_UPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PLASTIKA_UI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PLASTIKA_UIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PLASTIKA_UI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PLASTIKA_UIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PLASTIKA_PL_NEP_FBIH() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PLASTIKA_PL_NEP_FBIHColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PLASTIKA_PL_NEP_FBIH' in table 'tblTenderiKupci' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PLASTIKA_PL_NEP_FBIHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PLASTIKA_PL_NEP_RS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PLASTIKA_PL_NEP_RSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PLASTIKA_PL_NEP_RS' in table 'tblTenderiKupci' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PLASTIKA_PL_NEP_RSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PLASTIKA_PL_NEP_BD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PLASTIKA_PL_NEP_BDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PLASTIKA_PL_NEP_BD' in table 'tblTenderiKupci' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PLASTIKA_PL_NEP_BDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PLASTIKA_PL_POV_FBIH() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PLASTIKA_PL_POV_FBIHColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PLASTIKA_PL_POV_FBIH' in table 'tblTenderiKupci' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PLASTIKA_PL_POV_FBIHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PLASTIKA_PL_POV_RS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PLASTIKA_PL_POV_RSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PLASTIKA_PL_POV_RS' in table 'tblTenderiKupci' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PLASTIKA_PL_POV_RSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PLASTIKA_PL_POV_BD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PLASTIKA_PL_POV_BDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PLASTIKA_PL_POV_BD' in table 'tblTenderiKupci' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PLASTIKA_PL_POV_BDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_PLASTIKA_ZS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_PLASTIKA_ZSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_PLASTIKA_ZS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_PLASTIKA_ZSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_DRVO_PS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_DRVO_PSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_DRVO_PS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_DRVO_PSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_DRVO_UU() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_DRVO_UUColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_DRVO_UU' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_DRVO_UUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_DRVO_UP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_DRVO_UPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_DRVO_UP' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_DRVO_UPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_DRVO_UI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_DRVO_UIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_DRVO_UI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_DRVO_UIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_DRVO_PL_NEP_FBIH() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_DRVO_PL_NEP_FBIHColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_DRVO_PL_NEP_FBIH' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_DRVO_PL_NEP_FBIHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_DRVO_PL_NEP_RS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_DRVO_PL_NEP_RSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_DRVO_PL_NEP_RS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_DRVO_PL_NEP_RSColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
