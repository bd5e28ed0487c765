Partial Public Class IzvjestajiEvaluacija_DS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ObrazacE04bDataTable
        Inherits Global.System.Data.TypedTableBase(Of ObrazacE04bRow)
        
        Private columnEVID As Global.System.Data.DataColumn
        
        Private columnF1MAX1 As Global.System.Data.DataColumn
        
        Private columnF1PRO1 As Global.System.Data.DataColumn
        
        Private columnF1BOD1 As Global.System.Data.DataColumn
        
        Private columnF1A1 As Global.System.Data.DataColumn
        
        Private columnF1B1 As Global.System.Data.DataColumn
        
        Private columnF1C1 As Global.System.Data.DataColumn
        
        Private columnF2MAX1 As Global.System.Data.DataColumn
        
        Private columnF2PRO1 As Global.System.Data.DataColumn
        
        Private columnF2BOD1 As Global.System.Data.DataColumn
        
        Private columnF2A1 As Global.System.Data.DataColumn
        
        Private columnF2B1 As Global.System.Data.DataColumn
        
        Private columnF2C1 As Global.System.Data.DataColumn
        
        Private columnF3MAX1 As Global.System.Data.DataColumn
        
        Private columnF3PRO1 As Global.System.Data.DataColumn
        
        Private columnF3BOD1 As Global.System.Data.DataColumn
        
        Private columnF3A1 As Global.System.Data.DataColumn
        
        Private columnF4MAX1 As Global.System.Data.DataColumn
        
        Private columnF4PRO1 As Global.System.Data.DataColumn
        
        Private columnF4BOD1 As Global.System.Data.DataColumn
        
        Private columnF4A1 As Global.System.Data.DataColumn
        
        Private columnF4B1 As Global.System.Data.DataColumn
        
        Private columnF4C1 As Global.System.Data.DataColumn
        
        Private columnF5MAX1 As Global.System.Data.DataColumn
        
        Private columnF5PRO1 As Global.System.Data.DataColumn
        
        Private columnF5BOD1 As Global.System.Data.DataColumn
        
        Private columnF5A1 As Global.System.Data.DataColumn
        
        Private columnFTOTAL1 As Global.System.Data.DataColumn
        
        Private columnEVALUATOR1 As Global.System.Data.DataColumn
        
        Private columnLISTBR As Global.System.Data.DataColumn
        
        Private columnREDNIBROJ As Global.System.Data.DataColumn
        
        Private columnPROJPROTOKOLA As Global.System.Data.DataColumn
        
        Private columnPARTNER As Global.System.Data.DataColumn
        
        Private columnPROJECT As Global.System.Data.DataColumn
        
        Private columnNAZIV As Global.System.Data.DataColumn
        
        Private columnF1MAX2 As Global.System.Data.DataColumn
        
        Private columnF1PRO2 As Global.System.Data.DataColumn
        
        Private columnF1BOD2 As Global.System.Data.DataColumn
        
        Private columnF1A2 As Global.System.Data.DataColumn
        
        Private columnF1B2 As Global.System.Data.DataColumn
        
        Private columnF1C2 As Global.System.Data.DataColumn
        
        Private columnF2MAX2 As Global.System.Data.DataColumn
        
        Private columnF2PRO2 As Global.System.Data.DataColumn
        
        Private columnF2BOD2 As Global.System.Data.DataColumn
        
        Private columnF2A2 As Global.System.Data.DataColumn
        
        Private columnF2B2 As Global.System.Data.DataColumn
        
        Private columnF2C2 As Global.System.Data.DataColumn
        
        Private columnF3MAX2 As Global.System.Data.DataColumn
        
        Private columnF3PRO2 As Global.System.Data.DataColumn
        
        Private columnF3BOD2 As Global.System.Data.DataColumn
        
        Private columnF3A2 As Global.System.Data.DataColumn
        
        Private columnF4MAX2 As Global.System.Data.DataColumn
        
        Private columnF4PRO2 As Global.System.Data.DataColumn
        
        Private columnF4BOD2 As Global.System.Data.DataColumn
        
        Private columnF4A2 As Global.System.Data.DataColumn
        
        Private columnF4B2 As Global.System.Data.DataColumn
        
        Private columnF4C2 As Global.System.Data.DataColumn
        
        Private columnF5MAX2 As Global.System.Data.DataColumn
        
        Private columnF5PRO2 As Global.System.Data.DataColumn
        
        Private columnF5BOD2 As Global.System.Data.DataColumn
        
        Private columnF5A2 As Global.System.Data.DataColumn
        
        Private columnF1MAX3 As Global.System.Data.DataColumn
        
        Private columnF1PRO3 As Global.System.Data.DataColumn
        
        Private columnF1BOD3 As Global.System.Data.DataColumn
        
        Private columnF1A3 As Global.System.Data.DataColumn
        
        Private columnF1B3 As Global.System.Data.DataColumn
        
        Private columnF1C3 As Global.System.Data.DataColumn
        
        Private columnF2MAX3 As Global.System.Data.DataColumn
        
        Private columnF2PRO3 As Global.System.Data.DataColumn
        
        Private columnF2BOD3 As Global.System.Data.DataColumn
        
        Private columnF2A3 As Global.System.Data.DataColumn
        
        Private columnF2B3 As Global.System.Data.DataColumn
        
        Private columnF2C3 As Global.System.Data.DataColumn
        
        Private columnF3MAX3 As Global.System.Data.DataColumn
        
        Private columnF3BOD3 As Global.System.Data.DataColumn
        
        Private columnF3PRO3 As Global.System.Data.DataColumn
        
        Private columnF3A3 As Global.System.Data.DataColumn
        
        Private columnF4MAX3 As Global.System.Data.DataColumn
        
        Private columnF4PRO3 As Global.System.Data.DataColumn
        
        Private columnF4BOD3 As Global.System.Data.DataColumn
        
        Private columnF4A3 As Global.System.Data.DataColumn
        
        Private columnF4B3 As Global.System.Data.DataColumn
        
        Private columnF4C3 As Global.System.Data.DataColumn
        
        Private columnF5MAX3 As Global.System.Data.DataColumn
        
        Private columnF5PRO3 As Global.System.Data.DataColumn
        
        Private columnF5BOD3 As Global.System.Data.DataColumn
        
        Private columnF5A3 As Global.System.Data.DataColumn
        
        Private columnFTOTAL3 As Global.System.Data.DataColumn
        
        Private columnF1MAX4 As Global.System.Data.DataColumn
        
        Private columnF1PRO4 As Global.System.Data.DataColumn
        
        Private columnF1BOD4 As Global.System.Data.DataColumn
        
        Private columnF1A4 As Global.System.Data.DataColumn
        
        Private columnF1B4 As Global.System.Data.DataColumn
        
        Private columnF1C4 As Global.System.Data.DataColumn
        
        Private columnF2MAX4 As Global.System.Data.DataColumn
        
        Private columnF2PRO4 As Global.System.Data.DataColumn
        
        Private columnF2BOD4 As Global.System.Data.DataColumn
        
        Private columnF2A4 As Global.System.Data.DataColumn
        
        Private columnF2B4 As Global.System.Data.DataColumn
        
        Private columnF2C4 As Global.System.Data.DataColumn
        
        Private columnF3MAX4 As Global.System.Data.DataColumn
        
        Private columnF3BOD4 As Global.System.Data.DataColumn
        
        Private columnF3PRO4 As Global.System.Data.DataColumn
        
        Private columnF3A4 As Global.System.Data.DataColumn
        
        Private columnF4MAX4 As Global.System.Data.DataColumn
        
        Private columnF4PRO4 As Global.System.Data.DataColumn
        
        Private columnF4BOD4 As Global.System.Data.DataColumn
        
        Private columnF4A4 As Global.System.Data.DataColumn
        
        Private columnF4B4 As Global.System.Data.DataColumn
        
        Private columnF4C4 As Global.System.Data.DataColumn
        
        Private columnF5MAX4 As Global.System.Data.DataColumn
        
        Private columnF5PRO4 As Global.System.Data.DataColumn
        
        Private columnF5BOD4 As Global.System.Data.DataColumn
        
        Private columnF5A4 As Global.System.Data.DataColumn
        
        Private columnFTOTAL4 As Global.System.Data.DataColumn
        
        Private columnF1MAX5 As Global.System.Data.DataColumn
        
        Private columnF1PRO5 As Global.System.Data.DataColumn
        
        Private columnF1BOD5 As Global.System.Data.DataColumn
        
        Private columnF1A5 As Global.System.Data.DataColumn
        
        Private columnF1B5 As Global.System.Data.DataColumn
        
        Private columnF1C5 As Global.System.Data.DataColumn
        
        Private columnF2MAX5 As Global.System.Data.DataColumn
        
        Private columnF2PRO5 As Global.System.Data.DataColumn
        
        Private columnF2BOD5 As Global.System.Data.DataColumn
        
        Private columnF2A5 As Global.System.Data.DataColumn
        
        Private columnF2B5 As Global.System.Data.DataColumn
        
        Private columnF2C5 As Global.System.Data.DataColumn
        
        Private columnF3MAX5 As Global.System.Data.DataColumn
        
        Private columnF3BOD5 As Global.System.Data.DataColumn
        
        Private columnF3PRO5 As Global.System.Data.DataColumn
        
        Private columnF3A5 As Global.System.Data.DataColumn
        
        Private columnF4MAX5 As Global.System.Data.DataColumn
        
        Private columnF4PRO5 As Global.System.Data.DataColumn
        
        Private columnF4BOD5 As Global.System.Data.DataColumn
        
        Private columnF4A5 As Global.System.Data.DataColumn
        
        Private columnF4B5 As Global.System.Data.DataColumn
        
        Private columnF4C5 As Global.System.Data.DataColumn
        
        Private columnF5MAX5 As Global.System.Data.DataColumn
        
        Private columnF5PRO5 As Global.System.Data.DataColumn
        
        Private columnF5BOD5 As Global.System.Data.DataColumn
        
        Private columnF5A5 As Global.System.Data.DataColumn
        
        Private columnFTOTAL5 As Global.System.Data.DataColumn
        
        Private columnF1MAX6 As Global.System.Data.DataColumn
        
        Private columnF1PRO6 As Global.System.Data.DataColumn
        
        Private columnF1BOD6 As Global.System.Data.DataColumn
        
        Private columnF1A6 As Global.System.Data.DataColumn
        
        Private columnF1B6 As Global.System.Data.DataColumn
        
        Private columnF1C6 As Global.System.Data.DataColumn
        
        Private columnF2MAX6 As Global.System.Data.DataColumn
        
        Private columnF2PRO6 As Global.System.Data.DataColumn
        
        Private columnF2BOD6 As Global.System.Data.DataColumn
        
        Private columnF2A6 As Global.System.Data.DataColumn
        
        Private columnF2B6 As Global.System.Data.DataColumn
        
        Private columnF2C6 As Global.System.Data.DataColumn
        
        Private columnF3MAX6 As Global.System.Data.DataColumn
        
        Private columnF3BOD6 As Global.System.Data.DataColumn
        
        Private columnF3PRO6 As Global.System.Data.DataColumn
        
        Private columnF3A6 As Global.System.Data.DataColumn
        
        Private columnF4MAX6 As Global.System.Data.DataColumn
        
        Private columnF4PRO6 As Global.System.Data.DataColumn
        
        Private columnF4BOD6 As Global.System.Data.DataColumn
        
        Private columnF4A6 As Global.System.Data.DataColumn
        
        Private columnF4C6 As Global.System.Data.DataColumn
        
        Private columnF4B6 As Global.System.Data.DataColumn
        
        Private columnF5MAX6 As Global.System.Data.DataColumn
        
        Private columnF5PRO6 As Global.System.Data.DataColumn
        
        Private columnF5BOD6 As Global.System.Data.DataColumn
        
        Private columnF5A6 As Global.System.Data.DataColumn
        
        Private columnFTOTAL6 As Global.System.Data.DataColumn
        
        Private columnFTOTAL7 As Global.System.Data.DataColumn
        
        Private columnF5A7 As Global.System.Data.DataColumn
        
        Private columnF5BOD7 As Global.System.Data.DataColumn
        
        Private columnF5PRO7 As Global.System.Data.DataColumn
        
        Private columnF5MAX7 As Global.System.Data.DataColumn
        
        Private columnF4B7 As Global.System.Data.DataColumn
        
        Private columnF4C7 As Global.System.Data.DataColumn
        
        Private columnF4A7 As Global.System.Data.DataColumn
        
        Private columnF4BOD7 As Global.System.Data.DataColumn
        
        Private columnF4PRO7 As Global.System.Data.DataColumn
        
        Private columnF4MAX7 As Global.System.Data.DataColumn
        
        Private columnF3A7 As Global.System.Data.DataColumn
        
        Private columnF3PRO7 As Global.System.Data.DataColumn
        
        Private columnF3BOD7 As Global.System.Data.DataColumn
        
        Private columnF3MAX7 As Global.System.Data.DataColumn
        
        Private columnF2C7 As Global.System.Data.DataColumn
        
        Private columnF2B7 As Global.System.Data.DataColumn
        
        Private columnF2A7 As Global.System.Data.DataColumn
        
        Private columnF2BOD7 As Global.System.Data.DataColumn
        
        Private columnF2PRO7 As Global.System.Data.DataColumn
        
        Private columnF2MAX7 As Global.System.Data.DataColumn
        
        Private columnF1C7 As Global.System.Data.DataColumn
        
        Private columnF1B7 As Global.System.Data.DataColumn
        
        Private columnF1A7 As Global.System.Data.DataColumn
        
        Private columnF1BOD7 As Global.System.Data.DataColumn
        
        Private columnF1PRO7 As Global.System.Data.DataColumn
        
        Private columnF1MAX7 As Global.System.Data.DataColumn
        
        Private columnFTOTAL2 As Global.System.Data.DataColumn
        
        Private columnT1 As Global.System.Data.DataColumn
        
        Private columnT2 As Global.System.Data.DataColumn
        
        Private columnT3 As Global.System.Data.DataColumn
        
        Private columnT4 As Global.System.Data.DataColumn
        
        Private columnT5 As Global.System.Data.DataColumn
        
        Private columnTT As Global.System.Data.DataColumn
        
        Private columnEVALUATOR2 As Global.System.Data.DataColumn
        
        Private columnEVALUATOR3 As Global.System.Data.DataColumn
        
        Private columnEVALUATOR4 As Global.System.Data.DataColumn
        
        Private columnEVALUATOR5 As Global.System.Data.DataColumn
        
        Private columnEVALUATOR6 As Global.System.Data.DataColumn
        
        Private columnEVALUATOR7 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnEVID = MyBase.Columns("EVID")
            Me.columnF1MAX1 = MyBase.Columns("F1MAX1")
            Me.columnF1PRO1 = MyBase.Columns("F1PRO1")
            Me.columnF1BOD1 = MyBase.Columns("F1BOD1")
            Me.columnF1A1 = MyBase.Columns("F1A1")
            Me.columnF1B1 = MyBase.Columns("F1B1")
            Me.columnF1C1 = MyBase.Columns("F1C1")
            Me.columnF2MAX1 = MyBase.Columns("F2MAX1")
            Me.columnF2PRO1 = MyBase.Columns("F2PRO1")
            Me.columnF2BOD1 = MyBase.Columns("F2BOD1")
            Me.columnF2A1 = MyBase.Columns("F2A1")
            Me.columnF2B1 = MyBase.Columns("F2B1")
            Me.columnF2C1 = MyBase.Columns("F2C1")
            Me.columnF3MAX1 = MyBase.Columns("F3MAX1")
            Me.columnF3PRO1 = MyBase.Columns("F3PRO1")
            Me.columnF3BOD1 = MyBase.Columns("F3BOD1")
            Me.columnF3A1 = MyBase.Columns("F3A1")
            Me.columnF4MAX1 = MyBase.Columns("F4MAX1")
            Me.columnF4PRO1 = MyBase.Columns("F4PRO1")
            Me.columnF4BOD1 = MyBase.Columns("F4BOD1")
            Me.columnF4A1 = MyBase.Columns("F4A1")
            Me.columnF4B1 = MyBase.Columns("F4B1")
            Me.columnF4C1 = MyBase.Columns("F4C1")
            Me.columnF5MAX1 = MyBase.Columns("F5MAX1")
            Me.columnF5PRO1 = MyBase.Columns("F5PRO1")
            Me.columnF5BOD1 = MyBase.Columns("F5BOD1")
            Me.columnF5A1 = MyBase.Columns("F5A1")
            Me.columnFTOTAL1 = MyBase.Columns("FTOTAL1")
            Me.columnEVALUATOR1 = MyBase.Columns("EVALUATOR1")
            Me.columnLISTBR = MyBase.Columns("LISTBR")
            Me.columnREDNIBROJ = MyBase.Columns("REDNIBROJ")
            Me.columnPROJPROTOKOLA = MyBase.Columns("PROJPROTOKOLA")
            Me.columnPARTNER = MyBase.Columns("PARTNER")
            Me.columnPROJECT = MyBase.Columns("PROJECT")
            Me.columnNAZIV = MyBase.Columns("NAZIV")
            Me.columnF1MAX2 = MyBase.Columns("F1MAX2")
            Me.columnF1PRO2 = MyBase.Columns("F1PRO2")
            Me.columnF1BOD2 = MyBase.Columns("F1BOD2")
            Me.columnF1A2 = MyBase.Columns("F1A2")
            Me.columnF1B2 = MyBase.Columns("F1B2")
            Me.columnF1C2 = MyBase.Columns("F1C2")
            Me.columnF2MAX2 = MyBase.Columns("F2MAX2")
            Me.columnF2PRO2 = MyBase.Columns("F2PRO2")
            Me.columnF2BOD2 = MyBase.Columns("F2BOD2")
            Me.columnF2A2 = MyBase.Columns("F2A2")
            Me.columnF2B2 = MyBase.Columns("F2B2")
            Me.columnF2C2 = MyBase.Columns("F2C2")
            Me.columnF3MAX2 = MyBase.Columns("F3MAX2")
            Me.columnF3PRO2 = MyBase.Columns("F3PRO2")
            Me.columnF3BOD2 = MyBase.Columns("F3BOD2")
            Me.columnF3A2 = MyBase.Columns("F3A2")
            Me.columnF4MAX2 = MyBase.Columns("F4MAX2")
            Me.columnF4PRO2 = MyBase.Columns("F4PRO2")
            Me.columnF4BOD2 = MyBase.Columns("F4BOD2")
            Me.columnF4A2 = MyBase.Columns("F4A2")
            Me.columnF4B2 = MyBase.Columns("F4B2")
            Me.columnF4C2 = MyBase.Columns("F4C2")
            Me.columnF5MAX2 = MyBase.Columns("F5MAX2")
            Me.columnF5PRO2 = MyBase.Columns("F5PRO2")
            Me.columnF5BOD2 = MyBase.Columns("F5BOD2")
            Me.columnF5A2 = MyBase.Columns("F5A2")
            Me.columnF1MAX3 = MyBase.Columns("F1MAX3")
            Me.columnF1PRO3 = MyBase.Columns("F1PRO3")
            Me.columnF1BOD3 = MyBase.Columns("F1BOD3")
            Me.columnF1A3 = MyBase.Columns("F1A3")
            Me.columnF1B3 = MyBase.Columns("F1B3")
            Me.columnF1C3 = MyBase.Columns("F1C3")
            Me.columnF2MAX3 = MyBase.Columns("F2MAX3")
            Me.columnF2PRO3 = MyBase.Columns("F2PRO3")
            Me.columnF2BOD3 = MyBase.Columns("F2BOD3")
            Me.columnF2A3 = MyBase.Columns("F2A3")
            Me.columnF2B3 = MyBase.Columns("F2B3")
            Me.columnF2C3 = MyBase.Columns("F2C3")
            Me.columnF3MAX3 = MyBase.Columns("F3MAX3")
            Me.columnF3BOD3 = MyBase.Columns("F3BOD3")
            Me.columnF3PRO3 = MyBase.Columns("F3PRO3")
            Me.columnF3A3 = MyBase.Columns("F3A3")
            Me.columnF4MAX3 = MyBase.Columns("F4MAX3")
            Me.columnF4PRO3 = MyBase.Columns("F4PRO3")
            Me.columnF4BOD3 = MyBase.Columns("F4BOD3")
            Me.columnF4A3 = MyBase.Columns("F4A3")
            Me.columnF4B3 = MyBase.Columns("F4B3")
            Me.columnF4C3 = MyBase.Columns("F4C3")
            Me.columnF5MAX3 = MyBase.Columns("F5MAX3")
            Me.columnF5PRO3 = MyBase.Columns("F5PRO3")
            Me.columnF5BOD3 = MyBase.Columns("F5BOD3")
            Me.columnF5A3 = MyBase.Columns("F5A3")
            Me.columnFTOTAL3 = MyBase.Columns("FTOTAL3")
            Me.columnF1MAX4 = MyBase.Columns("F1MAX4")
            Me.columnF1PRO4 = MyBase.Columns("F1PRO4")
            Me.columnF1BOD4 = MyBase.Columns("F1BOD4")
            Me.columnF1A4 = MyBase.Columns("F1A4")
            Me.columnF1B4 = MyBase.Columns("F1B4")
            Me.columnF1C4 = MyBase.Columns("F1C4")
            Me.columnF2MAX4 = MyBase.Columns("F2MAX4")
            Me.columnF2PRO4 = MyBase.Columns("F2PRO4")
            Me.columnF2BOD4 = MyBase.Columns("F2BOD4")
            Me.columnF2A4 = MyBase.Columns("F2A4")
            Me.columnF2B4 = MyBase.Columns("F2B4")
            Me.columnF2C4 = MyBase.Columns("F2C4")
            Me.columnF3MAX4 = MyBase.Columns("F3MAX4")
            Me.columnF3BOD4 = MyBase.Columns("F3BOD4")
            Me.columnF3PRO4 = MyBase.Columns("F3PRO4")
            Me.columnF3A4 = MyBase.Columns("F3A4")
            Me.columnF4MAX4 = MyBase.Columns("F4MAX4")
            Me.columnF4PRO4 = MyBase.Columns("F4PRO4")
            Me.columnF4BOD4 = MyBase.Columns("F4BOD4")
            Me.columnF4A4 = MyBase.Columns("F4A4")
            Me.columnF4B4 = MyBase.Columns("F4B4")
            Me.columnF4C4 = MyBase.Columns("F4C4")
            Me.columnF5MAX4 = MyBase.Columns("F5MAX4")
            Me.columnF5PRO4 = MyBase.Columns("F5PRO4")
            Me.columnF5BOD4 = MyBase.Columns("F5BOD4")
            Me.columnF5A4 = MyBase.Columns("F5A4")
            Me.columnFTOTAL4 = MyBase.Columns("FTOTAL4")
            Me.columnF1MAX5 = MyBase.Columns("F1MAX5")
            Me.columnF1PRO5 = MyBase.Columns("F1PRO5")
            Me.columnF1BOD5 = MyBase.Columns("F1BOD5")
            Me.columnF1A5 = MyBase.Columns("F1A5")
            Me.columnF1B5 = MyBase.Columns("F1B5")
            Me.columnF1C5 = MyBase.Columns("F1C5")
            Me.columnF2MAX5 = MyBase.Columns("F2MAX5")
            Me.columnF2PRO5 = MyBase.Columns("F2PRO5")
            Me.columnF2BOD5 = MyBase.Columns("F2BOD5")
            Me.columnF2A5 = MyBase.Columns("F2A5")
            Me.columnF2B5 = MyBase.Columns("F2B5")
            Me.columnF2C5 = MyBase.Columns("F2C5")
            Me.columnF3MAX5 = MyBase.Columns("F3MAX5")
            Me.columnF3BOD5 = MyBase.Columns("F3BOD5")
            Me.columnF3PRO5 = MyBase.Columns("F3PRO5")
            Me.columnF3A5 = MyBase.Columns("F3A5")
            Me.columnF4MAX5 = MyBase.Columns("F4MAX5")
            Me.columnF4PRO5 = MyBase.Columns("F4PRO5")
            Me.columnF4BOD5 = MyBase.Columns("F4BOD5")
            Me.columnF4A5 = MyBase.Columns("F4A5")
            Me.columnF4B5 = MyBase.Columns("F4B5")
            Me.columnF4C5 = MyBase.Columns("F4C5")
            Me.columnF5MAX5 = MyBase.Columns("F5MAX5")
            Me.columnF5PRO5 = MyBase.Columns("F5PRO5")
            Me.columnF5BOD5 = MyBase.Columns("F5BOD5")
            Me.columnF5A5 = MyBase.Columns("F5A5")
            Me.columnFTOTAL5 = MyBase.Columns("FTOTAL5")
            Me.columnF1MAX6 = MyBase.Columns("F1MAX6")
            Me.columnF1PRO6 = MyBase.Columns("F1PRO6")
            Me.columnF1BOD6 = MyBase.Columns("F1BOD6")
            Me.columnF1A6 = MyBase.Columns("F1A6")
            Me.columnF1B6 = MyBase.Columns("F1B6")
            Me.columnF1C6 = MyBase.Columns("F1C6")
            Me.columnF2MAX6 = MyBase.Columns("F2MAX6")
            Me.columnF2PRO6 = MyBase.Columns("F2PRO6")
            Me.columnF2BOD6 = MyBase.Columns("F2BOD6")
            Me.columnF2A6 = MyBase.Columns("F2A6")
            Me.columnF2B6 = MyBase.Columns("F2B6")
            Me.columnF2C6 = MyBase.Columns("F2C6")
            Me.columnF3MAX6 = MyBase.Columns("F3MAX6")
            Me.columnF3BOD6 = MyBase.Columns("F3BOD6")
            Me.columnF3PRO6 = MyBase.Columns("F3PRO6")
            Me.columnF3A6 = MyBase.Columns("F3A6")
            Me.columnF4MAX6 = MyBase.Columns("F4MAX6")
            Me.columnF4PRO6 = MyBase.Columns("F4PRO6")
            Me.columnF4BOD6 = MyBase.Columns("F4BOD6")
            Me.columnF4A6 = MyBase.Columns("F4A6")
            Me.columnF4C6 = MyBase.Columns("F4C6")
            Me.columnF4B6 = MyBase.Columns("F4B6")
            Me.columnF5MAX6 = MyBase.Columns("F5MAX6")
            Me.columnF5PRO6 = MyBase.Columns("F5PRO6")
            Me.columnF5BOD6 = MyBase.Columns("F5BOD6")
            Me.columnF5A6 = MyBase.Columns("F5A6")
            Me.columnFTOTAL6 = MyBase.Columns("FTOTAL6")
            Me.columnFTOTAL7 = MyBase.Columns("FTOTAL7")
            Me.columnF5A7 = MyBase.Columns("F5A7")
            Me.columnF5BOD7 = MyBase.Columns("F5BOD7")
            Me.columnF5PRO7 = MyBase.Columns("F5PRO7")
            Me.columnF5MAX7 = MyBase.Columns("F5MAX7")
            Me.columnF4B7 = MyBase.Columns("F4B7")
            Me.columnF4C7 = MyBase.Columns("F4C7")
            Me.columnF4A7 = MyBase.Columns("F4A7")
            Me.columnF4BOD7 = MyBase.Columns("F4BOD7")
            Me.columnF4PRO7 = MyBase.Columns("F4PRO7")
            Me.columnF4MAX7 = MyBase.Columns("F4MAX7")
            Me.columnF3A7 = MyBase.Columns("F3A7")
            Me.columnF3PRO7 = MyBase.Columns("F3PRO7")
            Me.columnF3BOD7 = MyBase.Columns("F3BOD7")
            Me.columnF3MAX7 = MyBase.Columns("F3MAX7")
            Me.columnF2C7 = MyBase.Columns("F2C7")
            Me.columnF2B7 = MyBase.Columns("F2B7")
            Me.columnF2A7 = MyBase.Columns("F2A7")
            Me.columnF2BOD7 = MyBase.Columns("F2BOD7")
            Me.columnF2PRO7 = MyBase.Columns("F2PRO7")
            Me.columnF2MAX7 = MyBase.Columns("F2MAX7")
            Me.columnF1C7 = MyBase.Columns("F1C7")
            Me.columnF1B7 = MyBase.Columns("F1B7")
            Me.columnF1A7 = MyBase.Columns("F1A7")
            Me.columnF1BOD7 = MyBase.Columns("F1BOD7")
            Me.columnF1PRO7 = MyBase.Columns("F1PRO7")
            Me.columnF1MAX7 = MyBase.Columns("F1MAX7")
            Me.columnFTOTAL2 = MyBase.Columns("FTOTAL2")
            Me.columnT1 = MyBase.Columns("T1")
            Me.columnT2 = MyBase.Columns("T2")
            Me.columnT3 = MyBase.Columns("T3")
            Me.columnT4 = MyBase.Columns("T4")
            Me.columnT5 = MyBase.Columns("T5")
            Me.columnTT = MyBase.Columns("TT")
            Me.columnEVALUATOR2 = MyBase.Columns("EVALUATOR2")
            Me.columnEVALUATOR3 = MyBase.Columns("EVALUATOR3")
            Me.columnEVALUATOR4 = MyBase.Columns("EVALUATOR4")
            Me.columnEVALUATOR5 = MyBase.Columns("EVALUATOR5")
            Me.columnEVALUATOR6 = MyBase.Columns("EVALUATOR6")
            Me.columnEVALUATOR7 = MyBase.Columns("EVALUATOR7")
        End Sub
        
    End Class
    
End Class
