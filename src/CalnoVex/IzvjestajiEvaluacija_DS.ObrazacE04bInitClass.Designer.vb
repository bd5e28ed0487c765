Partial Public Class IzvjestajiEvaluacija_DS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ObrazacE04bDataTable
        Inherits Global.System.Data.TypedTableBase(Of ObrazacE04bRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnEVID = New Global.System.Data.DataColumn("EVID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEVID)
            Me.columnF1MAX1 = New Global.System.Data.DataColumn("F1MAX1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1MAX1)
            Me.columnF1PRO1 = New Global.System.Data.DataColumn("F1PRO1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1PRO1)
            Me.columnF1BOD1 = New Global.System.Data.DataColumn("F1BOD1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1BOD1)
            Me.columnF1A1 = New Global.System.Data.DataColumn("F1A1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1A1)
            Me.columnF1B1 = New Global.System.Data.DataColumn("F1B1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1B1)
            Me.columnF1C1 = New Global.System.Data.DataColumn("F1C1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1C1)
            Me.columnF2MAX1 = New Global.System.Data.DataColumn("F2MAX1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2MAX1)
            Me.columnF2PRO1 = New Global.System.Data.DataColumn("F2PRO1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2PRO1)
            Me.columnF2BOD1 = New Global.System.Data.DataColumn("F2BOD1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2BOD1)
            Me.columnF2A1 = New Global.System.Data.DataColumn("F2A1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2A1)
            Me.columnF2B1 = New Global.System.Data.DataColumn("F2B1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2B1)
            Me.columnF2C1 = New Global.System.Data.DataColumn("F2C1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2C1)
            Me.columnF3MAX1 = New Global.System.Data.DataColumn("F3MAX1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3MAX1)
            Me.columnF3PRO1 = New Global.System.Data.DataColumn("F3PRO1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3PRO1)
            Me.columnF3BOD1 = New Global.System.Data.DataColumn("F3BOD1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3BOD1)
            Me.columnF3A1 = New Global.System.Data.DataColumn("F3A1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3A1)
            Me.columnF4MAX1 = New Global.System.Data.DataColumn("F4MAX1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4MAX1)
            Me.columnF4PRO1 = New Global.System.Data.DataColumn("F4PRO1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4PRO1)
            Me.columnF4BOD1 = New Global.System.Data.DataColumn("F4BOD1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4BOD1)
            Me.columnF4A1 = New Global.System.Data.DataColumn("F4A1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4A1)
            Me.columnF4B1 = New Global.System.Data.DataColumn("F4B1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4B1)
            Me.columnF4C1 = New Global.System.Data.DataColumn("F4C1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4C1)
            Me.columnF5MAX1 = New Global.System.Data.DataColumn("F5MAX1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5MAX1)
            Me.columnF5PRO1 = New Global.System.Data.DataColumn("F5PRO1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5PRO1)
            Me.columnF5BOD1 = New Global.System.Data.DataColumn("F5BOD1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5BOD1)
            Me.columnF5A1 = New Global.System.Data.DataColumn("F5A1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5A1)
            Me.columnFTOTAL1 = New Global.System.Data.DataColumn("FTOTAL1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTOTAL1)
            Me.columnEVALUATOR1 = New Global.System.Data.DataColumn("EVALUATOR1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEVALUATOR1)
            Me.columnLISTBR = New Global.System.Data.DataColumn("LISTBR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLISTBR)
            Me.columnREDNIBROJ = New Global.System.Data.DataColumn("REDNIBROJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREDNIBROJ)
            Me.columnPROJPROTOKOLA = New Global.System.Data.DataColumn("PROJPROTOKOLA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJPROTOKOLA)
            Me.columnPARTNER = New Global.System.Data.DataColumn("PARTNER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPARTNER)
            Me.columnPROJECT = New Global.System.Data.DataColumn("PROJECT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROJECT)
            Me.columnNAZIV = New Global.System.Data.DataColumn("NAZIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAZIV)
            Me.columnF1MAX2 = New Global.System.Data.DataColumn("F1MAX2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1MAX2)
            Me.columnF1PRO2 = New Global.System.Data.DataColumn("F1PRO2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1PRO2)
            Me.columnF1BOD2 = New Global.System.Data.DataColumn("F1BOD2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1BOD2)
            Me.columnF1A2 = New Global.System.Data.DataColumn("F1A2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1A2)
            Me.columnF1B2 = New Global.System.Data.DataColumn("F1B2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1B2)
            Me.columnF1C2 = New Global.System.Data.DataColumn("F1C2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1C2)
            Me.columnF2MAX2 = New Global.System.Data.DataColumn("F2MAX2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2MAX2)
            Me.columnF2PRO2 = New Global.System.Data.DataColumn("F2PRO2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2PRO2)
            Me.columnF2BOD2 = New Global.System.Data.DataColumn("F2BOD2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2BOD2)
            Me.columnF2A2 = New Global.System.Data.DataColumn("F2A2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2A2)
            Me.columnF2B2 = New Global.System.Data.DataColumn("F2B2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2B2)
            Me.columnF2C2 = New Global.System.Data.DataColumn("F2C2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2C2)
            Me.columnF3MAX2 = New Global.System.Data.DataColumn("F3MAX2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3MAX2)
            Me.columnF3PRO2 = New Global.System.Data.DataColumn("F3PRO2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3PRO2)
            Me.columnF3BOD2 = New Global.System.Data.DataColumn("F3BOD2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3BOD2)
            Me.columnF3A2 = New Global.System.Data.DataColumn("F3A2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3A2)
            Me.columnF4MAX2 = New Global.System.Data.DataColumn("F4MAX2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4MAX2)
            Me.columnF4PRO2 = New Global.System.Data.DataColumn("F4PRO2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4PRO2)
            Me.columnF4BOD2 = New Global.System.Data.DataColumn("F4BOD2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4BOD2)
            Me.columnF4A2 = New Global.System.Data.DataColumn("F4A2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4A2)
            Me.columnF4B2 = New Global.System.Data.DataColumn("F4B2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4B2)
            Me.columnF4C2 = New Global.System.Data.DataColumn("F4C2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4C2)
            Me.columnF5MAX2 = New Global.System.Data.DataColumn("F5MAX2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5MAX2)
            Me.columnF5PRO2 = New Global.System.Data.DataColumn("F5PRO2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5PRO2)
            Me.columnF5BOD2 = New Global.System.Data.DataColumn("F5BOD2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5BOD2)
            Me.columnF5A2 = New Global.System.Data.DataColumn("F5A2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5A2)
            Me.columnF1MAX3 = New Global.System.Data.DataColumn("F1MAX3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1MAX3)
            Me.columnF1PRO3 = New Global.System.Data.DataColumn("F1PRO3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1PRO3)
            Me.columnF1BOD3 = New Global.System.Data.DataColumn("F1BOD3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1BOD3)
            Me.columnF1A3 = New Global.System.Data.DataColumn("F1A3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1A3)
            Me.columnF1B3 = New Global.System.Data.DataColumn("F1B3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1B3)
            Me.columnF1C3 = New Global.System.Data.DataColumn("F1C3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1C3)
            Me.columnF2MAX3 = New Global.System.Data.DataColumn("F2MAX3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2MAX3)
            Me.columnF2PRO3 = New Global.System.Data.DataColumn("F2PRO3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2PRO3)
            Me.columnF2BOD3 = New Global.System.Data.DataColumn("F2BOD3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2BOD3)
            Me.columnF2A3 = New Global.System.Data.DataColumn("F2A3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2A3)
            Me.columnF2B3 = New Global.System.Data.DataColumn("F2B3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2B3)
            Me.columnF2C3 = New Global.System.Data.DataColumn("F2C3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2C3)
            Me.columnF3MAX3 = New Global.System.Data.DataColumn("F3MAX3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3MAX3)
            Me.columnF3BOD3 = New Global.System.Data.DataColumn("F3BOD3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3BOD3)
            Me.columnF3PRO3 = New Global.System.Data.DataColumn("F3PRO3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3PRO3)
            Me.columnF3A3 = New Global.System.Data.DataColumn("F3A3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3A3)
            Me.columnF4MAX3 = New Global.System.Data.DataColumn("F4MAX3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4MAX3)
            Me.columnF4PRO3 = New Global.System.Data.DataColumn("F4PRO3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4PRO3)
            Me.columnF4BOD3 = New Global.System.Data.DataColumn("F4BOD3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4BOD3)
            Me.columnF4A3 = New Global.System.Data.DataColumn("F4A3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4A3)
            Me.columnF4B3 = New Global.System.Data.DataColumn("F4B3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4B3)
            Me.columnF4C3 = New Global.System.Data.DataColumn("F4C3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4C3)
            Me.columnF5MAX3 = New Global.System.Data.DataColumn("F5MAX3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5MAX3)
            Me.columnF5PRO3 = New Global.System.Data.DataColumn("F5PRO3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5PRO3)
            Me.columnF5BOD3 = New Global.System.Data.DataColumn("F5BOD3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5BOD3)
            Me.columnF5A3 = New Global.System.Data.DataColumn("F5A3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5A3)
            Me.columnFTOTAL3 = New Global.System.Data.DataColumn("FTOTAL3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTOTAL3)
            Me.columnF1MAX4 = New Global.System.Data.DataColumn("F1MAX4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1MAX4)
            Me.columnF1PRO4 = New Global.System.Data.DataColumn("F1PRO4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1PRO4)
            Me.columnF1BOD4 = New Global.System.Data.DataColumn("F1BOD4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1BOD4)
            Me.columnF1A4 = New Global.System.Data.DataColumn("F1A4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1A4)
            Me.columnF1B4 = New Global.System.Data.DataColumn("F1B4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1B4)
            Me.columnF1C4 = New Global.System.Data.DataColumn("F1C4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1C4)
            Me.columnF2MAX4 = New Global.System.Data.DataColumn("F2MAX4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2MAX4)
            Me.columnF2PRO4 = New Global.System.Data.DataColumn("F2PRO4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2PRO4)
            Me.columnF2BOD4 = New Global.System.Data.DataColumn("F2BOD4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2BOD4)
            Me.columnF2A4 = New Global.System.Data.DataColumn("F2A4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2A4)
            Me.columnF2B4 = New Global.System.Data.DataColumn("F2B4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2B4)
            Me.columnF2C4 = New Global.System.Data.DataColumn("F2C4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2C4)
            Me.columnF3MAX4 = New Global.System.Data.DataColumn("F3MAX4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3MAX4)
            Me.columnF3BOD4 = New Global.System.Data.DataColumn("F3BOD4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3BOD4)
            Me.columnF3PRO4 = New Global.System.Data.DataColumn("F3PRO4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3PRO4)
            Me.columnF3A4 = New Global.System.Data.DataColumn("F3A4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3A4)
            Me.columnF4MAX4 = New Global.System.Data.DataColumn("F4MAX4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4MAX4)
            Me.columnF4PRO4 = New Global.System.Data.DataColumn("F4PRO4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4PRO4)
            Me.columnF4BOD4 = New Global.System.Data.DataColumn("F4BOD4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4BOD4)
            Me.columnF4A4 = New Global.System.Data.DataColumn("F4A4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4A4)
            Me.columnF4B4 = New Global.System.Data.DataColumn("F4B4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4B4)
            Me.columnF4C4 = New Global.System.Data.DataColumn("F4C4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4C4)
            Me.columnF5MAX4 = New Global.System.Data.DataColumn("F5MAX4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5MAX4)
            Me.columnF5PRO4 = New Global.System.Data.DataColumn("F5PRO4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5PRO4)
            Me.columnF5BOD4 = New Global.System.Data.DataColumn("F5BOD4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5BOD4)
            Me.columnF5A4 = New Global.System.Data.DataColumn("F5A4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5A4)
            Me.columnFTOTAL4 = New Global.System.Data.DataColumn("FTOTAL4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTOTAL4)
            Me.columnF1MAX5 = New Global.System.Data.DataColumn("F1MAX5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1MAX5)
            Me.columnF1PRO5 = New Global.System.Data.DataColumn("F1PRO5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1PRO5)
            Me.columnF1BOD5 = New Global.System.Data.DataColumn("F1BOD5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1BOD5)
            Me.columnF1A5 = New Global.System.Data.DataColumn("F1A5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1A5)
            Me.columnF1B5 = New Global.System.Data.DataColumn("F1B5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1B5)
            Me.columnF1C5 = New Global.System.Data.DataColumn("F1C5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1C5)
            Me.columnF2MAX5 = New Global.System.Data.DataColumn("F2MAX5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2MAX5)
            Me.columnF2PRO5 = New Global.System.Data.DataColumn("F2PRO5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2PRO5)
            Me.columnF2BOD5 = New Global.System.Data.DataColumn("F2BOD5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2BOD5)
            Me.columnF2A5 = New Global.System.Data.DataColumn("F2A5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2A5)
            Me.columnF2B5 = New Global.System.Data.DataColumn("F2B5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2B5)
            Me.columnF2C5 = New Global.System.Data.DataColumn("F2C5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2C5)
            Me.columnF3MAX5 = New Global.System.Data.DataColumn("F3MAX5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3MAX5)
            Me.columnF3BOD5 = New Global.System.Data.DataColumn("F3BOD5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3BOD5)
            Me.columnF3PRO5 = New Global.System.Data.DataColumn("F3PRO5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3PRO5)
            Me.columnF3A5 = New Global.System.Data.DataColumn("F3A5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3A5)
            Me.columnF4MAX5 = New Global.System.Data.DataColumn("F4MAX5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4MAX5)
            Me.columnF4PRO5 = New Global.System.Data.DataColumn("F4PRO5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4PRO5)
            Me.columnF4BOD5 = New Global.System.Data.DataColumn("F4BOD5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4BOD5)
            Me.columnF4A5 = New Global.System.Data.DataColumn("F4A5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4A5)
            Me.columnF4B5 = New Global.System.Data.DataColumn("F4B5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4B5)
            Me.columnF4C5 = New Global.System.Data.DataColumn("F4C5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4C5)
            Me.columnF5MAX5 = New Global.System.Data.DataColumn("F5MAX5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5MAX5)
            Me.columnF5PRO5 = New Global.System.Data.DataColumn("F5PRO5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5PRO5)
            Me.columnF5BOD5 = New Global.System.Data.DataColumn("F5BOD5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5BOD5)
            Me.columnF5A5 = New Global.System.Data.DataColumn("F5A5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5A5)
            Me.columnFTOTAL5 = New Global.System.Data.DataColumn("FTOTAL5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTOTAL5)
            Me.columnF1MAX6 = New Global.System.Data.DataColumn("F1MAX6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1MAX6)
            Me.columnF1PRO6 = New Global.System.Data.DataColumn("F1PRO6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1PRO6)
            Me.columnF1BOD6 = New Global.System.Data.DataColumn("F1BOD6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1BOD6)
            Me.columnF1A6 = New Global.System.Data.DataColumn("F1A6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1A6)
            Me.columnF1B6 = New Global.System.Data.DataColumn("F1B6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1B6)
            Me.columnF1C6 = New Global.System.Data.DataColumn("F1C6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1C6)
            Me.columnF2MAX6 = New Global.System.Data.DataColumn("F2MAX6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2MAX6)
            Me.columnF2PRO6 = New Global.System.Data.DataColumn("F2PRO6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2PRO6)
            Me.columnF2BOD6 = New Global.System.Data.DataColumn("F2BOD6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2BOD6)
            Me.columnF2A6 = New Global.System.Data.DataColumn("F2A6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2A6)
            Me.columnF2B6 = New Global.System.Data.DataColumn("F2B6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2B6)
            Me.columnF2C6 = New Global.System.Data.DataColumn("F2C6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2C6)
            Me.columnF3MAX6 = New Global.System.Data.DataColumn("F3MAX6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3MAX6)
            Me.columnF3BOD6 = New Global.System.Data.DataColumn("F3BOD6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3BOD6)
            Me.columnF3PRO6 = New Global.System.Data.DataColumn("F3PRO6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3PRO6)
            Me.columnF3A6 = New Global.System.Data.DataColumn("F3A6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3A6)
            Me.columnF4MAX6 = New Global.System.Data.DataColumn("F4MAX6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4MAX6)
            Me.columnF4PRO6 = New Global.System.Data.DataColumn("F4PRO6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4PRO6)
            Me.columnF4BOD6 = New Global.System.Data.DataColumn("F4BOD6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4BOD6)
            Me.columnF4A6 = New Global.System.Data.DataColumn("F4A6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4A6)
            Me.columnF4C6 = New Global.System.Data.DataColumn("F4C6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4C6)
            Me.columnF4B6 = New Global.System.Data.DataColumn("F4B6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4B6)
            Me.columnF5MAX6 = New Global.System.Data.DataColumn("F5MAX6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5MAX6)
            Me.columnF5PRO6 = New Global.System.Data.DataColumn("F5PRO6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5PRO6)
            Me.columnF5BOD6 = New Global.System.Data.DataColumn("F5BOD6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5BOD6)
            Me.columnF5A6 = New Global.System.Data.DataColumn("F5A6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5A6)
            Me.columnFTOTAL6 = New Global.System.Data.DataColumn("FTOTAL6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTOTAL6)
            Me.columnFTOTAL7 = New Global.System.Data.DataColumn("FTOTAL7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTOTAL7)
            Me.columnF5A7 = New Global.System.Data.DataColumn("F5A7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5A7)
            Me.columnF5BOD7 = New Global.System.Data.DataColumn("F5BOD7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5BOD7)
            Me.columnF5PRO7 = New Global.System.Data.DataColumn("F5PRO7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5PRO7)
            Me.columnF5MAX7 = New Global.System.Data.DataColumn("F5MAX7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5MAX7)
            Me.columnF4B7 = New Global.System.Data.DataColumn("F4B7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4B7)
            Me.columnF4C7 = New Global.System.Data.DataColumn("F4C7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4C7)
            Me.columnF4A7 = New Global.System.Data.DataColumn("F4A7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4A7)
            Me.columnF4BOD7 = New Global.System.Data.DataColumn("F4BOD7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4BOD7)
            Me.columnF4PRO7 = New Global.System.Data.DataColumn("F4PRO7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4PRO7)
            Me.columnF4MAX7 = New Global.System.Data.DataColumn("F4MAX7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4MAX7)
            Me.columnF3A7 = New Global.System.Data.DataColumn("F3A7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3A7)
            Me.columnF3PRO7 = New Global.System.Data.DataColumn("F3PRO7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3PRO7)
            Me.columnF3BOD7 = New Global.System.Data.DataColumn("F3BOD7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3BOD7)
            Me.columnF3MAX7 = New Global.System.Data.DataColumn("F3MAX7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3MAX7)
            Me.columnF2C7 = New Global.System.Data.DataColumn("F2C7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2C7)
            Me.columnF2B7 = New Global.System.Data.DataColumn("F2B7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2B7)
            Me.columnF2A7 = New Global.System.Data.DataColumn("F2A7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2A7)
            Me.columnF2BOD7 = New Global.System.Data.DataColumn("F2BOD7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2BOD7)
            Me.columnF2PRO7 = New Global.System.Data.DataColumn("F2PRO7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2PRO7)
            Me.columnF2MAX7 = New Global.System.Data.DataColumn("F2MAX7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2MAX7)
            Me.columnF1C7 = New Global.System.Data.DataColumn("F1C7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1C7)
            Me.columnF1B7 = New Global.System.Data.DataColumn("F1B7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1B7)
            Me.columnF1A7 = New Global.System.Data.DataColumn("F1A7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1A7)
            Me.columnF1BOD7 = New Global.System.Data.DataColumn("F1BOD7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1BOD7)
            Me.columnF1PRO7 = New Global.System.Data.DataColumn("F1PRO7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1PRO7)
            Me.columnF1MAX7 = New Global.System.Data.DataColumn("F1MAX7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1MAX7)
            Me.columnFTOTAL2 = New Global.System.Data.DataColumn("FTOTAL2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTOTAL2)
            Me.columnT1 = New Global.System.Data.DataColumn("T1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT1)
            Me.columnT2 = New Global.System.Data.DataColumn("T2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT2)
            Me.columnT3 = New Global.System.Data.DataColumn("T3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT3)
            Me.columnT4 = New Global.System.Data.DataColumn("T4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT4)
            Me.columnT5 = New Global.System.Data.DataColumn("T5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT5)
            Me.columnTT = New Global.System.Data.DataColumn("TT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTT)
            Me.columnEVALUATOR2 = New Global.System.Data.DataColumn("EVALUATOR2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEVALUATOR2)
            Me.columnEVALUATOR3 = New Global.System.Data.DataColumn("EVALUATOR3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEVALUATOR3)
            Me.columnEVALUATOR4 = New Global.System.Data.DataColumn("EVALUATOR4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEVALUATOR4)
            Me.columnEVALUATOR5 = New Global.System.Data.DataColumn("EVALUATOR5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEVALUATOR5)
            Me.columnEVALUATOR6 = New Global.System.Data.DataColumn("EVALUATOR6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEVALUATOR6)
            Me.columnEVALUATOR7 = New Global.System.Data.DataColumn("EVALUATOR7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEVALUATOR7)
            Me.columnF1MAX2.Caption = "F1MAX"
            Me.columnF1PRO2.Caption = "F1PRO"
            Me.columnF1BOD2.Caption = "F1BOD"
            Me.columnF1A2.Caption = "F1A"
            Me.columnF1B2.Caption = "F1B"
            Me.columnF1C2.Caption = "F1C"
            Me.columnF2MAX2.Caption = "F2MAX"
            Me.columnF2PRO2.Caption = "F2PRO"
            Me.columnF2BOD2.Caption = "F2BOD"
            Me.columnF2A2.Caption = "F2A"
            Me.columnF2B2.Caption = "F2B"
            Me.columnF2C2.Caption = "F2C"
            Me.columnF3MAX2.Caption = "F3MAX"
            Me.columnF3PRO2.Caption = "F3PRO"
            Me.columnF3BOD2.Caption = "F3BOD"
            Me.columnF3A2.Caption = "F3A"
            Me.columnF4MAX2.Caption = "F4MAX"
            Me.columnF4PRO2.Caption = "F4PRO"
            Me.columnF4BOD2.Caption = "F4BOD"
            Me.columnF4A2.Caption = "F4A"
            Me.columnF4B2.Caption = "F4B"
            Me.columnF4C2.Caption = "F4C"
            Me.columnF5MAX2.Caption = "F5MAX"
            Me.columnF5PRO2.Caption = "F5PRO"
            Me.columnF5BOD2.Caption = "F5BOD"
            Me.columnF5A2.Caption = "F5A"
            Me.columnF1MAX3.Caption = "F1MAX"
            Me.columnF1PRO3.Caption = "F1PRO"
            Me.columnF1BOD3.Caption = "F1BOD"
            Me.columnF1A3.Caption = "F1A"
            Me.columnF1B3.Caption = "F1B"
            Me.columnF1C3.Caption = "F1C"
            Me.columnF2MAX3.Caption = "F2MAX"
            Me.columnF2PRO3.Caption = "F2PRO"
            Me.columnF2BOD3.Caption = "F2BOD"
            Me.columnF2A3.Caption = "F2A"
            Me.columnF2B3.Caption = "F2B"
            Me.columnF2C3.Caption = "F2C"
            Me.columnF3MAX3.Caption = "F3MAX"
            Me.columnF3BOD3.Caption = "F3BOD"
            Me.columnF3PRO3.Caption = "F3PRO"
            Me.columnF3A3.Caption = "F3A"
            Me.columnF4MAX3.Caption = "F4MAX"
            Me.columnF4PRO3.Caption = "F4PRO"
            Me.columnF4BOD3.Caption = "F4BOD"
            Me.columnF4A3.Caption = "F4A"
            Me.columnF4B3.Caption = "F4B"
            Me.columnF4C3.Caption = "F4C"
            Me.columnF5MAX3.Caption = "F5MAX"
            Me.columnF5PRO3.Caption = "F5PRO"
            Me.columnF5BOD3.Caption = "F5BOD"
            Me.columnF5A3.Caption = "F5A"
            Me.columnFTOTAL3.Caption = "FTOTAL1"
            Me.columnF1MAX4.Caption = "F1MAX"
            Me.columnF1PRO4.Caption = "F1PRO"
            Me.columnF1BOD4.Caption = "F1BOD"
            Me.columnF1A4.Caption = "F1A"
            Me.columnF1B4.Caption = "F1B"
            Me.columnF1C4.Caption = "F1C"
            Me.columnF2MAX4.Caption = "F2MAX"
            Me.columnF2PRO4.Caption = "F2PRO"
            Me.columnF2BOD4.Caption = "F2BOD"
            Me.columnF2A4.Caption = "F2A"
            Me.columnF2B4.Caption = "F2B"
            Me.columnF2C4.Caption = "F2C"
            Me.columnF3MAX4.Caption = "F3MAX"
            Me.columnF3BOD4.Caption = "F3BOD"
            Me.columnF3PRO4.Caption = "F3PRO"
            Me.columnF3A4.Caption = "F3A"
            Me.columnF4MAX4.Caption = "F4MAX"
            Me.columnF4PRO4.Caption = "F4PRO"
            Me.columnF4BOD4.Caption = "F4BOD"
            Me.columnF4A4.Caption = "F4A"
            Me.columnF4B4.Caption = "F4B"
            Me.columnF4C4.Caption = "F4C"
            Me.columnF5MAX4.Caption = "F5MAX"
            Me.columnF5PRO4.Caption = "F5PRO"
            Me.columnF5BOD4.Caption = "F5BOD"
            Me.columnF5A4.Caption = "F5A"
            Me.columnFTOTAL4.Caption = "FTOTAL1"
            Me.columnF1MAX5.Caption = "F1MAX"
            Me.columnF1PRO5.Caption = "F1PRO"
            Me.columnF1BOD5.Caption = "F1BOD"
            Me.columnF1A5.Caption = "F1A"
            Me.columnF1B5.Caption = "F1B"
            Me.columnF1C5.Caption = "F1C"
            Me.columnF2MAX5.Caption = "F2MAX"
            Me.columnF2PRO5.Caption = "F2PRO"
            Me.columnF2BOD5.Caption = "F2BOD"
            Me.columnF2A5.Caption = "F2A"
            Me.columnF2B5.Caption = "F2B"
            Me.columnF2C5.Caption = "F2C"
            Me.columnF3MAX5.Caption = "F3MAX"
            Me.columnF3BOD5.Caption = "F3BOD"
            Me.columnF3PRO5.Caption = "F3PRO"
            Me.columnF3A5.Caption = "F3A"
            Me.columnF4MAX5.Caption = "F4MAX"
            Me.columnF4PRO5.Caption = "F4PRO"
            Me.columnF4BOD5.Caption = "F4BOD"
            Me.columnF4A5.Caption = "F4A"
            Me.columnF4B5.Caption = "F4B"
            Me.columnF4C5.Caption = "F4C"
            Me.columnF5MAX5.Caption = "F5MAX"
            Me.columnF5PRO5.Caption = "F5PRO"
            Me.columnF5BOD5.Caption = "F5BOD"
            Me.columnF5A5.Caption = "F5A"
            Me.columnFTOTAL5.Caption = "FTOTAL1"
            Me.columnF1MAX6.Caption = "F1MAX"
            Me.columnF1PRO6.Caption = "F1PRO"
            Me.columnF1BOD6.Caption = "F1BOD"
            Me.columnF1A6.Caption = "F1A"
            Me.columnF1B6.Caption = "F1B"
            Me.columnF1C6.Caption = "F1C"
            Me.columnF2MAX6.Caption = "F2MAX"
            Me.columnF2PRO6.Caption = "F2PRO"
            Me.columnF2BOD6.Caption = "F2BOD"
            Me.columnF2A6.Caption = "F2A"
            Me.columnF2B6.Caption = "F2B"
            Me.columnF2C6.Caption = "F2C"
            Me.columnF3MAX6.Caption = "F3MAX"
            Me.columnF3BOD6.Caption = "F3BOD"
            Me.columnF3PRO6.Caption = "F3PRO"
            Me.columnF3A6.Caption = "F3A"
            Me.columnF4MAX6.Caption = "F4MAX"
            Me.columnF4PRO6.Caption = "F4PRO"
            Me.columnF4BOD6.Caption = "F4BOD"
            Me.columnF4A6.Caption = "F4A"
            Me.columnF4C6.Caption = "F4C"
            Me.columnF4B6.Caption = "F4B"
            Me.columnF5MAX6.Caption = "F5MAX"
            Me.columnF5PRO6.Caption = "F5PRO"
            Me.columnF5BOD6.Caption = "F5BOD"
            Me.columnF5A6.Caption = "F5A"
            Me.columnFTOTAL6.Caption = "FTOTAL1"
            Me.columnFTOTAL7.Caption = "FTOTAL1"
            Me.columnF5A7.Caption = "F5A"
            Me.columnF5BOD7.Caption = "F5BOD"
            Me.columnF5PRO7.Caption = "F5PRO"
            Me.columnF5MAX7.Caption = "F5MAX"
            Me.columnF4B7.Caption = "F4B"
            Me.columnF4C7.Caption = "F4C"
            Me.columnF4A7.Caption = "F4A"
            Me.columnF4BOD7.Caption = "F4BOD"
            Me.columnF4PRO7.Caption = "F4PRO"
            Me.columnF4MAX7.Caption = "F4MAX"
            Me.columnF3A7.Caption = "F3A"
            Me.columnF3PRO7.Caption = "F3PRO"
            Me.columnF3BOD7.Caption = "F3BOD"
            Me.columnF3MAX7.Caption = "F3MAX"
            Me.columnF2C7.Caption = "F2C"
            Me.columnF2B7.Caption = "F2B"
            Me.columnF2A7.Caption = "F2A"
            Me.columnF2BOD7.Caption = "F2BOD"
            Me.columnF2PRO7.Caption = "F2PRO"
            Me.columnF2MAX7.Caption = "F2MAX"
            Me.columnF1C7.Caption = "F1C"
            Me.columnF1B7.Caption = "F1B"
            Me.columnF1A7.Caption = "F1A"
            Me.columnF1BOD7.Caption = "F1BOD"
            Me.columnF1PRO7.Caption = "F1PRO"
            Me.columnF1MAX7.Caption = "F1MAX"
            Me.columnFTOTAL2.Caption = "FTOTAL1"
        End Sub
        
    End Class
    
End Class
