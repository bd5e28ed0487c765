Partial Public Class DS_IZVJESTAJIX
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTX_RevolvingRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PartnerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.PartnerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnerName' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.PartnerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GradNaziv() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.GradNazivColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GradNaziv' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.GradNazivColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EVALUATOR1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EVALUATOR1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EVALUATOR1' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EVALUATOR1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_BANKA_DANE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_BANKA_DANEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_BANKA_DANE' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_BANKA_DANEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_BANKA_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_BANKA_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_BANKA_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_BANKA_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_BANKA_PONDER() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_BANKA_PONDERColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_BANKA_PONDER' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_BANKA_PONDERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_BANKA_TOTAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_BANKA_TOTALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_BANKA_TOTAL' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_BANKA_TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_FOND_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_FOND_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_FOND_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_FOND_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_FOND_PONDER() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_FOND_PONDERColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_FOND_PONDER' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_FOND_PONDERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_FOND_TOTAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_FOND_TOTALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_FOND_TOTAL' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_FOND_TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_TOTAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_TOTALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_TOTAL' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV1_01_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV1_01_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV1_01_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV1_01_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV1_01_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV1_01_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV1_01_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV1_01_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV1_02_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV1_02_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV1_02_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV1_02_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV1_02_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV1_02_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV1_02_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV1_02_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV1_03_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV1_03_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV1_03_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV1_03_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV1_03_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV1_03_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV1_03_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV1_03_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV1_04_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV1_04_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV1_04_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV1_04_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV1_04_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV1_04_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV1_04_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV1_04_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV1_05_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV1_05_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV1_05_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV1_05_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV1_05_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV1_05_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV1_05_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV1_05_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV1_06_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV1_06_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV1_06_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV1_06_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV1_06_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV1_06_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV1_06_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV1_06_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FIN_EV1_TOTAL_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.FIN_EV1_TOTAL_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIN_EV1_TOTAL_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.FIN_EV1_TOTAL_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_01_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_01_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_01_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_01_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_01_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_01_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_01_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_01_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_02_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_02_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_02_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_02_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_02_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_02_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_02_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_02_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_03_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_03_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_03_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_03_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_03_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_03_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_03_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_03_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_04_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_04_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_04_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_04_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_04_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_04_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_04_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_04_BODOVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_05_KOEF() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_05_KOEFColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_05_KOEF' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_05_KOEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TEH_EV1_05_BODOVI() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDTX_Revolving.TEH_EV1_05_BODOVIColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TEH_EV1_05_BODOVI' in table 'DTX_Revolving' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDTX_Revolving.TEH_EV1_05_BODOVIColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
