Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblTenderiKupciRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_DRVO_PL_NEP_BD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_DRVO_PL_NEP_BDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_DRVO_PL_NEP_BD' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_DRVO_PL_NEP_BDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_DRVO_PL_POV_FBIH() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_DRVO_PL_POV_FBIHColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_DRVO_PL_POV_FBIH' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_DRVO_PL_POV_FBIHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_DRVO_PL_POV_RS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_DRVO_PL_POV_RSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_DRVO_PL_POV_RS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_DRVO_PL_POV_RSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_DRVO_PL_POV_BD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_DRVO_PL_POV_BDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_DRVO_PL_POV_BD' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_DRVO_PL_POV_BDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_DRVO_ZS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_DRVO_ZSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_DRVO_ZS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_DRVO_ZSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_METAL_PS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_METAL_PSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_METAL_PS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_METAL_PSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_METAL_UU() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_METAL_UUColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_METAL_UU' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_METAL_UUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_METAL_UP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_METAL_UPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_METAL_UP' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_METAL_UPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_METAL_UI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_METAL_UIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_METAL_UI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_METAL_UIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_METAL_PL_NEP_FBIH() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_METAL_PL_NEP_FBIHColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_METAL_PL_NEP_FBIH' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_METAL_PL_NEP_FBIHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_METAL_PL_NEP_RS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_METAL_PL_NEP_RSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_METAL_PL_NEP_RS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_METAL_PL_NEP_RSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_METAL_PL_NEP_BD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_METAL_PL_NEP_BDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_METAL_PL_NEP_BD' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_METAL_PL_NEP_BDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_METAL_PL_POV_FBIH() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_METAL_PL_POV_FBIHColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_METAL_PL_POV_FBIH' in table 'tblTenderiKupci' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_METAL_PL_POV_FBIHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_METAL_PL_POV_RS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_METAL_PL_POV_RSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_METAL_PL_POV_RS' in table 'tblTenderiKupci' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_METAL_PL_POV_RSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_METAL_PL_POV_BD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_METAL_PL_POV_BDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_METAL_PL_POV_BD' in table 'tblTenderiKupci' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_METAL_PL_POV_BDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_METAL_ZS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_METAL_ZSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_METAL_ZS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_METAL_ZSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_KOMPOZIT_PS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_KOMPOZIT_PSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_KOMPOZIT_PS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_KOMPOZIT_PSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_KOMPOZIT_UU() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_KOMPOZIT_UUColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_KOMPOZIT_UU' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_KOMPOZIT_UUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_KOMPOZIT_UP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_KOMPOZIT_UPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_KOMPOZIT_UP' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_KOMPOZIT_UPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_KOMPOZIT_UI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_KOMPOZIT_UIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_KOMPOZIT_UI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_KOMPOZIT_UIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_KOMPOZIT_PL_NEP_FBIH() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_KOMPOZIT_PL_NEP_FBIHColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_KOMPOZIT_PL_NEP_FBIH' in table 'tblTenderiKupci' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_KOMPOZIT_PL_NEP_FBIHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_KOMPOZIT_PL_NEP_RS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_KOMPOZIT_PL_NEP_RSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_KOMPOZIT_PL_NEP_RS' in table 'tblTenderiKupci' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_KOMPOZIT_PL_NEP_RSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_KOMPOZIT_PL_NEP_BD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_KOMPOZIT_PL_NEP_BDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_KOMPOZIT_PL_NEP_BD' in table 'tblTenderiKupci' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_KOMPOZIT_PL_NEP_BDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_KOMPOZIT_PL_POV_FBIH() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_KOMPOZIT_PL_POV_FBIHColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_KOMPOZIT_PL_POV_FBIH' in table 'tblTenderiKupci' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_KOMPOZIT_PL_POV_FBIHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_KOMPOZIT_PL_POV_RS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_KOMPOZIT_PL_POV_RSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_KOMPOZIT_PL_POV_RS' in table 'tblTenderiKupci' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_KOMPOZIT_PL_POV_RSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_KOMPOZIT_PL_POV_BD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_KOMPOZIT_PL_POV_BDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_KOMPOZIT_PL_POV_BD' in table 'tblTenderiKupci' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_KOMPOZIT_PL_POV_BDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_KOMPOZIT_ZS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_KOMPOZIT_ZSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_KOMPOZIT_ZS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_KOMPOZIT_ZSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_MJESANI_PS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_MJESANI_PSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_MJESANI_PS' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_MJESANI_PSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_MJESANI_UU() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_MJESANI_UUColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_MJESANI_UU' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_MJESANI_UUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_MJESANI_UP() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_MJESANI_UPColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_MJESANI_UP' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_MJESANI_UPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_MJESANI_UI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_MJESANI_UIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_MJESANI_UI' in table 'tblTenderiKupci' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_MJESANI_UIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_MJESANI_PL_NEP_FBIH() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_MJESANI_PL_NEP_FBIHColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_MJESANI_PL_NEP_FBIH' in table 'tblTenderiKupci' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_MJESANI_PL_NEP_FBIHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property A_MJESANI_PL_NEP_RS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTenderiKupci.A_MJESANI_PL_NEP_RSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A_MJESANI_PL_NEP_RS' in table 'tblTenderiKupci' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTenderiKupci.A_MJESANI_PL_NEP_RSColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
