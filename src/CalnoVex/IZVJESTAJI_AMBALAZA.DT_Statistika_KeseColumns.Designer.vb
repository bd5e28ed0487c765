Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DT_Statistika_KeseDataTable
        Inherits Global.System.Data.TypedTableBase(Of DT_Statistika_KeseRow)
        
        Private columnF1_2013_1 As Global.System.Data.DataColumn
        
        Private columnF1_2013_2 As Global.System.Data.DataColumn
        
        Private columnF1_2014_1 As Global.System.Data.DataColumn
        
        Private columnF1_2014_2 As Global.System.Data.DataColumn
        
        Private columnF1_2015_1 As Global.System.Data.DataColumn
        
        Private columnF1_2015_2 As Global.System.Data.DataColumn
        
        Private columnF4_2013_1 As Global.System.Data.DataColumn
        
        Private columnF4_2013_2 As Global.System.Data.DataColumn
        
        Private columnF4_2014_1 As Global.System.Data.DataColumn
        
        Private columnF4_2014_2 As Global.System.Data.DataColumn
        
        Private columnF4_2015_1 As Global.System.Data.DataColumn
        
        Private columnF5_2015_1 As Global.System.Data.DataColumn
        
        Private columnF5_2015_2 As Global.System.Data.DataColumn
        
        Private columnF5_2014_1 As Global.System.Data.DataColumn
        
        Private columnF5_2014_2 As Global.System.Data.DataColumn
        
        Private columnF5_2013_1 As Global.System.Data.DataColumn
        
        Private columnF5_2013_2 As Global.System.Data.DataColumn
        
        Private columnF4_2015_2 As Global.System.Data.DataColumn
        
        Private columnF3_2013_1 As Global.System.Data.DataColumn
        
        Private columnF3_2013_2 As Global.System.Data.DataColumn
        
        Private columnF3_2014_1 As Global.System.Data.DataColumn
        
        Private columnF3_2014_2 As Global.System.Data.DataColumn
        
        Private columnF3_2015_1 As Global.System.Data.DataColumn
        
        Private columnF3_2015_2 As Global.System.Data.DataColumn
        
        Private columnF2_2013_1 As Global.System.Data.DataColumn
        
        Private columnF2_2013_2 As Global.System.Data.DataColumn
        
        Private columnF2_2014_1 As Global.System.Data.DataColumn
        
        Private columnF2_2014_2 As Global.System.Data.DataColumn
        
        Private columnF2_2015_1 As Global.System.Data.DataColumn
        
        Private columnF2_2015_2 As Global.System.Data.DataColumn
        
        Private columnF6_2013_1 As Global.System.Data.DataColumn
        
        Private columnF6_2013_2 As Global.System.Data.DataColumn
        
        Private columnF6_2014_1 As Global.System.Data.DataColumn
        
        Private columnF6_2014_2 As Global.System.Data.DataColumn
        
        Private columnF6_2015_1 As Global.System.Data.DataColumn
        
        Private columnF6_2015_2 As Global.System.Data.DataColumn
        
        Private columnF7_2013_1 As Global.System.Data.DataColumn
        
        Private columnF7_2013_2 As Global.System.Data.DataColumn
        
        Private columnF7_2014_1 As Global.System.Data.DataColumn
        
        Private columnF7_2014_2 As Global.System.Data.DataColumn
        
        Private columnF7_2015_1 As Global.System.Data.DataColumn
        
        Private columnF7_2015_2 As Global.System.Data.DataColumn
        
        Private columnF8_2013_1 As Global.System.Data.DataColumn
        
        Private columnF8_2013_2 As Global.System.Data.DataColumn
        
        Private columnF8_2014_1 As Global.System.Data.DataColumn
        
        Private columnF8_2014_2 As Global.System.Data.DataColumn
        
        Private columnF8_2015_1 As Global.System.Data.DataColumn
        
        Private columnF8_2015_2 As Global.System.Data.DataColumn
        
        Private columnF9_2013_1 As Global.System.Data.DataColumn
        
        Private columnF9_2013_2 As Global.System.Data.DataColumn
        
        Private columnF9_2014_1 As Global.System.Data.DataColumn
        
        Private columnF9_2014_2 As Global.System.Data.DataColumn
        
        Private columnF9_2015_1 As Global.System.Data.DataColumn
        
        Private columnF9_2015_2 As Global.System.Data.DataColumn
        
        Private columnF10_2013_1 As Global.System.Data.DataColumn
        
        Private columnF10_2013_2 As Global.System.Data.DataColumn
        
        Private columnF10_2014_1 As Global.System.Data.DataColumn
        
        Private columnF10_2014_2 As Global.System.Data.DataColumn
        
        Private columnF10_2015_1 As Global.System.Data.DataColumn
        
        Private columnF10_2015_2 As Global.System.Data.DataColumn
        
        Private columnF11_2013_1 As Global.System.Data.DataColumn
        
        Private columnF11_2013_2 As Global.System.Data.DataColumn
        
        Private columnF11_2014_1 As Global.System.Data.DataColumn
        
        Private columnF11_2014_2 As Global.System.Data.DataColumn
        
        Private columnF11_2015_1 As Global.System.Data.DataColumn
        
        Private columnF11_2015_2 As Global.System.Data.DataColumn
        
        Private columnF12_2013_1 As Global.System.Data.DataColumn
        
        Private columnF12_2013_2 As Global.System.Data.DataColumn
        
        Private columnF12_2014_1 As Global.System.Data.DataColumn
        
        Private columnF12_2014_2 As Global.System.Data.DataColumn
        
        Private columnF12_2015_1 As Global.System.Data.DataColumn
        
        Private columnF12_2015_2 As Global.System.Data.DataColumn
        
        Private columnF13_2013_1 As Global.System.Data.DataColumn
        
        Private columnF13_2013_2 As Global.System.Data.DataColumn
        
        Private columnF13_2014_1 As Global.System.Data.DataColumn
        
        Private columnF13_2014_2 As Global.System.Data.DataColumn
        
        Private columnF13_2015_1 As Global.System.Data.DataColumn
        
        Private columnF13_2015_2 As Global.System.Data.DataColumn
        
        Private columnF14_2013_1 As Global.System.Data.DataColumn
        
        Private columnF14_2013_2 As Global.System.Data.DataColumn
        
        Private columnF14_2014_1 As Global.System.Data.DataColumn
        
        Private columnF14_2014_2 As Global.System.Data.DataColumn
        
        Private columnF14_2015_1 As Global.System.Data.DataColumn
        
        Private columnF14_2015_2 As Global.System.Data.DataColumn
        
        Private columnF15_2013_1 As Global.System.Data.DataColumn
        
        Private columnF15_2013_2 As Global.System.Data.DataColumn
        
        Private columnF15_2014_1 As Global.System.Data.DataColumn
        
        Private columnF15_2014_2 As Global.System.Data.DataColumn
        
        Private columnF15_2015_1 As Global.System.Data.DataColumn
        
        Private columnF15_2015_2 As Global.System.Data.DataColumn
        
        Private columnF16_2013_1 As Global.System.Data.DataColumn
        
        Private columnF16_2013_2 As Global.System.Data.DataColumn
        
        Private columnF16_2014_1 As Global.System.Data.DataColumn
        
        Private columnF16_2014_2 As Global.System.Data.DataColumn
        
        Private columnF16_2015_1 As Global.System.Data.DataColumn
        
        Private columnF16_2015_2 As Global.System.Data.DataColumn
        
        Private columnF17_2013_1 As Global.System.Data.DataColumn
        
        Private columnF17_2013_2 As Global.System.Data.DataColumn
        
        Private columnF17_2014_1 As Global.System.Data.DataColumn
        
        Private columnF17_2014_2 As Global.System.Data.DataColumn
        
        Private columnF17_2015_1 As Global.System.Data.DataColumn
        
        Private columnF17_2015_2 As Global.System.Data.DataColumn
        
        Private columnF18_2013_1 As Global.System.Data.DataColumn
        
        Private columnF18_2013_2 As Global.System.Data.DataColumn
        
        Private columnF18_2014_1 As Global.System.Data.DataColumn
        
        Private columnF18_2014_2 As Global.System.Data.DataColumn
        
        Private columnF18_2015_1 As Global.System.Data.DataColumn
        
        Private columnF18_2015_2 As Global.System.Data.DataColumn
        
        Private columnF19_2013_1 As Global.System.Data.DataColumn
        
        Private columnF19_2013_2 As Global.System.Data.DataColumn
        
        Private columnF19_2014_1 As Global.System.Data.DataColumn
        
        Private columnF19_2014_2 As Global.System.Data.DataColumn
        
        Private columnF19_2015_1 As Global.System.Data.DataColumn
        
        Private columnF19_2015_2 As Global.System.Data.DataColumn
        
        Private columnF20_2013_1 As Global.System.Data.DataColumn
        
        Private columnF20_2013_2 As Global.System.Data.DataColumn
        
        Private columnF20_2014_1 As Global.System.Data.DataColumn
        
        Private columnF20_2014_2 As Global.System.Data.DataColumn
        
        Private columnF20_2015_1 As Global.System.Data.DataColumn
        
        Private columnF20_2015_2 As Global.System.Data.DataColumn
        
        Private columnF21_2013_1 As Global.System.Data.DataColumn
        
        Private columnF21_2013_2 As Global.System.Data.DataColumn
        
        Private columnF21_2014_1 As Global.System.Data.DataColumn
        
        Private columnF21_2014_2 As Global.System.Data.DataColumn
        
        Private columnF21_2015_1 As Global.System.Data.DataColumn
        
        Private columnF21_2015_2 As Global.System.Data.DataColumn
        
        Private columnF22_2013_1 As Global.System.Data.DataColumn
        
        Private columnF22_2013_2 As Global.System.Data.DataColumn
        
        Private columnF22_2014_1 As Global.System.Data.DataColumn
        
        Private columnF22_2014_2 As Global.System.Data.DataColumn
        
        Private columnF22_2015_1 As Global.System.Data.DataColumn
        
        Private columnF22_2015_2 As Global.System.Data.DataColumn
        
        Private columnF23_2013_1 As Global.System.Data.DataColumn
        
        Private columnF23_2013_2 As Global.System.Data.DataColumn
        
        Private columnF23_2014_1 As Global.System.Data.DataColumn
        
        Private columnF23_2014_2 As Global.System.Data.DataColumn
        
        Private columnF23_2015_1 As Global.System.Data.DataColumn
        
        Private columnF23_2015_2 As Global.System.Data.DataColumn
        
        Private columnF24_2013_1 As Global.System.Data.DataColumn
        
        Private columnF24_2013_2 As Global.System.Data.DataColumn
        
        Private columnF24_2014_1 As Global.System.Data.DataColumn
        
        Private columnF24_2014_2 As Global.System.Data.DataColumn
        
        Private columnF24_2015_1 As Global.System.Data.DataColumn
        
        Private columnF24_2015_2 As Global.System.Data.DataColumn
        
        Private columnF25_2013_1 As Global.System.Data.DataColumn
        
        Private columnF25_2013_2 As Global.System.Data.DataColumn
        
        Private columnF25_2014_1 As Global.System.Data.DataColumn
        
        Private columnF25_2014_2 As Global.System.Data.DataColumn
        
        Private columnF25_2015_1 As Global.System.Data.DataColumn
        
        Private columnF25_2015_2 As Global.System.Data.DataColumn
        
        Private columnF26_2013_1 As Global.System.Data.DataColumn
        
        Private columnF26_2013_2 As Global.System.Data.DataColumn
        
        Private columnF26_2014_1 As Global.System.Data.DataColumn
        
        Private columnF26_2014_2 As Global.System.Data.DataColumn
        
        Private columnF26_2015_1 As Global.System.Data.DataColumn
        
        Private columnF26_2015_2 As Global.System.Data.DataColumn
        
        Private columnF27_2013_1 As Global.System.Data.DataColumn
        
        Private columnF27_2013_2 As Global.System.Data.DataColumn
        
        Private columnF27_2014_1 As Global.System.Data.DataColumn
        
        Private columnF27_2014_2 As Global.System.Data.DataColumn
        
        Private columnF27_2015_1 As Global.System.Data.DataColumn
        
        Private columnF27_2015_2 As Global.System.Data.DataColumn
        
        Private columnF28_2013_1 As Global.System.Data.DataColumn
        
        Private columnF28_2013_2 As Global.System.Data.DataColumn
        
        Private columnF28_2014_1 As Global.System.Data.DataColumn
        
        Private columnF28_2014_2 As Global.System.Data.DataColumn
        
        Private columnF28_2015_1 As Global.System.Data.DataColumn
        
        Private columnF28_2015_2 As Global.System.Data.DataColumn
        
        Private columnF29_2013_1 As Global.System.Data.DataColumn
        
        Private columnF29_2013_2 As Global.System.Data.DataColumn
        
        Private columnF29_2014_1 As Global.System.Data.DataColumn
        
        Private columnF29_2014_2 As Global.System.Data.DataColumn
        
        Private columnF29_2015_1 As Global.System.Data.DataColumn
        
        Private columnF29_2015_2 As Global.System.Data.DataColumn
        
        Private columnF30_2013_1 As Global.System.Data.DataColumn
        
        Private columnF30_2013_2 As Global.System.Data.DataColumn
        
        Private columnF30_2014_1 As Global.System.Data.DataColumn
        
        Private columnF30_2014_2 As Global.System.Data.DataColumn
        
        Private columnF30_2015_1 As Global.System.Data.DataColumn
        
        Private columnF30_2015_2 As Global.System.Data.DataColumn
        
        Private columnF1_2016_1 As Global.System.Data.DataColumn
        
        Private columnF1_2016_2 As Global.System.Data.DataColumn
        
        Private columnF1_2017_1 As Global.System.Data.DataColumn
        
        Private columnF1_2017_2 As Global.System.Data.DataColumn
        
        Private columnF1_2018_1 As Global.System.Data.DataColumn
        
        Private columnF1_2018_2 As Global.System.Data.DataColumn
        
        Private columnF2_2016_1 As Global.System.Data.DataColumn
        
        Private columnF2_2016_2 As Global.System.Data.DataColumn
        
        Private columnF2_2017_1 As Global.System.Data.DataColumn
        
        Private columnF2_2017_2 As Global.System.Data.DataColumn
        
        Private columnF2_2018_1 As Global.System.Data.DataColumn
        
        Private columnF2_2018_2 As Global.System.Data.DataColumn
        
        Private columnF3_2016_1 As Global.System.Data.DataColumn
        
        Private columnF3_2016_2 As Global.System.Data.DataColumn
        
        Private columnF3_2017_1 As Global.System.Data.DataColumn
        
        Private columnF3_2017_2 As Global.System.Data.DataColumn
        
        Private columnF3_2018_1 As Global.System.Data.DataColumn
        
        Private columnF3_2018_2 As Global.System.Data.DataColumn
        
        Private columnF4_2016_1 As Global.System.Data.DataColumn
        
        Private columnF4_2016_2 As Global.System.Data.DataColumn
        
        Private columnF4_2017_1 As Global.System.Data.DataColumn
        
        Private columnF4_2017_2 As Global.System.Data.DataColumn
        
        Private columnF4_2018_1 As Global.System.Data.DataColumn
        
        Private columnF4_2018_2 As Global.System.Data.DataColumn
        
        Private columnF5_2016_1 As Global.System.Data.DataColumn
        
        Private columnF5_2016_2 As Global.System.Data.DataColumn
        
        Private columnF5_2017_1 As Global.System.Data.DataColumn
        
        Private columnF5_2017_2 As Global.System.Data.DataColumn
        
        Private columnF5_2018_1 As Global.System.Data.DataColumn
        
        Private columnF5_2018_2 As Global.System.Data.DataColumn
        
        Private columnF6_2016_1 As Global.System.Data.DataColumn
        
        Private columnF6_2016_2 As Global.System.Data.DataColumn
        
        Private columnF6_2017_1 As Global.System.Data.DataColumn
        
        Private columnF6_2017_2 As Global.System.Data.DataColumn
        
        Private columnF6_2018_1 As Global.System.Data.DataColumn
        
        Private columnF6_2018_2 As Global.System.Data.DataColumn
        
        Private columnF7_2016_1 As Global.System.Data.DataColumn
        
        Private columnF7_2016_2 As Global.System.Data.DataColumn
        
        Private columnF7_2017_1 As Global.System.Data.DataColumn
        
        Private columnF7_2017_2 As Global.System.Data.DataColumn
        
        Private columnF7_2018_1 As Global.System.Data.DataColumn
        
        Private columnF7_2018_2 As Global.System.Data.DataColumn
        
        Private columnF8_2016_1 As Global.System.Data.DataColumn
        
        Private columnF8_2016_2 As Global.System.Data.DataColumn
        
        Private columnF8_2017_1 As Global.System.Data.DataColumn
        
        Private columnF8_2017_2 As Global.System.Data.DataColumn
        
        Private columnF8_2018_1 As Global.System.Data.DataColumn
        
        Private columnF8_2018_2 As Global.System.Data.DataColumn
        
        Private columnF9_2016_1 As Global.System.Data.DataColumn
        
        Private columnF9_2016_2 As Global.System.Data.DataColumn
        
        Private columnF9_2017_1 As Global.System.Data.DataColumn
        
        Private columnF9_2017_2 As Global.System.Data.DataColumn
        
        Private columnF9_2018_1 As Global.System.Data.DataColumn
        
        Private columnF9_2018_2 As Global.System.Data.DataColumn
        
        Private columnF10_2016_1 As Global.System.Data.DataColumn
        
        Private columnF10_2016_2 As Global.System.Data.DataColumn
        
        Private columnF10_2017_1 As Global.System.Data.DataColumn
        
        Private columnF10_2017_2 As Global.System.Data.DataColumn
        
        Private columnF10_2018_1 As Global.System.Data.DataColumn
        
        Private columnF10_2018_2 As Global.System.Data.DataColumn
        
        Private columnF11_2016_1 As Global.System.Data.DataColumn
        
        Private columnF11_2016_2 As Global.System.Data.DataColumn
        
        Private columnF11_2017_1 As Global.System.Data.DataColumn
        
        Private columnF11_2017_2 As Global.System.Data.DataColumn
        
        Private columnF11_2018_1 As Global.System.Data.DataColumn
        
        Private columnF11_2018_2 As Global.System.Data.DataColumn
        
        Private columnF12_2016_1 As Global.System.Data.DataColumn
        
        Private columnF12_2016_2 As Global.System.Data.DataColumn
        
        Private columnF12_2017_1 As Global.System.Data.DataColumn
        
        Private columnF12_2017_2 As Global.System.Data.DataColumn
        
        Private columnF12_2018_1 As Global.System.Data.DataColumn
        
        Private columnF12_2018_2 As Global.System.Data.DataColumn
        
        Private columnF13_2016_1 As Global.System.Data.DataColumn
        
        Private columnF13_2018_2 As Global.System.Data.DataColumn
        
        Private columnF13_2018_1 As Global.System.Data.DataColumn
        
        Private columnF13_2017_2 As Global.System.Data.DataColumn
        
        Private columnF13_2017_1 As Global.System.Data.DataColumn
        
        Private columnF13_2016_2 As Global.System.Data.DataColumn
        
        Private columnF14_2016_1 As Global.System.Data.DataColumn
        
        Private columnF14_2016_2 As Global.System.Data.DataColumn
        
        Private columnF14_2017_1 As Global.System.Data.DataColumn
        
        Private columnF14_2017_2 As Global.System.Data.DataColumn
        
        Private columnF14_2018_1 As Global.System.Data.DataColumn
        
        Private columnF14_2018_2 As Global.System.Data.DataColumn
        
        Private columnF15_2016_1 As Global.System.Data.DataColumn
        
        Private columnF15_2016_2 As Global.System.Data.DataColumn
        
        Private columnF15_2017_1 As Global.System.Data.DataColumn
        
        Private columnF15_2017_2 As Global.System.Data.DataColumn
        
        Private columnF15_2018_1 As Global.System.Data.DataColumn
        
        Private columnF15_2018_2 As Global.System.Data.DataColumn
        
        Private columnF16_2016_1 As Global.System.Data.DataColumn
        
        Private columnF16_2016_2 As Global.System.Data.DataColumn
        
        Private columnF16_2017_1 As Global.System.Data.DataColumn
        
        Private columnF16_2017_2 As Global.System.Data.DataColumn
        
        Private columnF16_2018_1 As Global.System.Data.DataColumn
        
        Private columnF16_2018_2 As Global.System.Data.DataColumn
        
        Private columnF17_2016_1 As Global.System.Data.DataColumn
        
        Private columnF17_2016_2 As Global.System.Data.DataColumn
        
        Private columnF17_2017_1 As Global.System.Data.DataColumn
        
        Private columnF17_2017_2 As Global.System.Data.DataColumn
        
        Private columnF17_2018_1 As Global.System.Data.DataColumn
        
        Private columnF17_2018_2 As Global.System.Data.DataColumn
        
        Private columnF18_2016_1 As Global.System.Data.DataColumn
        
        Private columnF18_2016_2 As Global.System.Data.DataColumn
        
        Private columnF18_2017_1 As Global.System.Data.DataColumn
        
        Private columnF18_2017_2 As Global.System.Data.DataColumn
        
        Private columnF18_2018_1 As Global.System.Data.DataColumn
        
        Private columnF18_2018_2 As Global.System.Data.DataColumn
        
        Private columnF19_2016_1 As Global.System.Data.DataColumn
        
        Private columnF19_2016_2 As Global.System.Data.DataColumn
        
        Private columnF19_2017_1 As Global.System.Data.DataColumn
        
        Private columnF19_2017_2 As Global.System.Data.DataColumn
        
        Private columnF19_2018_1 As Global.System.Data.DataColumn
        
        Private columnF19_2018_2 As Global.System.Data.DataColumn
        
        Private columnF20_2016_1 As Global.System.Data.DataColumn
        
        Private columnF20_2016_2 As Global.System.Data.DataColumn
        
        Private columnF20_2017_1 As Global.System.Data.DataColumn
        
        Private columnF20_2017_2 As Global.System.Data.DataColumn
        
        Private columnF20_2018_1 As Global.System.Data.DataColumn
        
        Private columnF20_2018_2 As Global.System.Data.DataColumn
        
        Private columnF21_2016_1 As Global.System.Data.DataColumn
        
        Private columnF21_2016_2 As Global.System.Data.DataColumn
        
        Private columnF21_2017_1 As Global.System.Data.DataColumn
        
        Private columnF21_2017_2 As Global.System.Data.DataColumn
        
        Private columnF21_2018_1 As Global.System.Data.DataColumn
        
        Private columnF21_2018_2 As Global.System.Data.DataColumn
        
        Private columnF22_2016_1 As Global.System.Data.DataColumn
        
        Private columnF22_2016_2 As Global.System.Data.DataColumn
        
        Private columnF22_2017_1 As Global.System.Data.DataColumn
        
        Private columnF22_2017_2 As Global.System.Data.DataColumn
        
        Private columnF22_2018_1 As Global.System.Data.DataColumn
        
        Private columnF22_2018_2 As Global.System.Data.DataColumn
        
        Private columnF23_2016_1 As Global.System.Data.DataColumn
        
        Private columnF23_2016_2 As Global.System.Data.DataColumn
        
        Private columnF23_2017_1 As Global.System.Data.DataColumn
        
        Private columnF23_2017_2 As Global.System.Data.DataColumn
        
        Private columnF23_2018_1 As Global.System.Data.DataColumn
        
        Private columnF23_2018_2 As Global.System.Data.DataColumn
        
        Private columnF24_2016_1 As Global.System.Data.DataColumn
        
        Private columnF24_2016_2 As Global.System.Data.DataColumn
        
        Private columnF24_2017_1 As Global.System.Data.DataColumn
        
        Private columnF24_2017_2 As Global.System.Data.DataColumn
        
        Private columnF24_2018_1 As Global.System.Data.DataColumn
        
        Private columnF24_2018_2 As Global.System.Data.DataColumn
        
        Private columnF25_2016_1 As Global.System.Data.DataColumn
        
        Private columnF25_2016_2 As Global.System.Data.DataColumn
        
        Private columnF25_2017_1 As Global.System.Data.DataColumn
        
        Private columnF25_2017_2 As Global.System.Data.DataColumn
        
        Private columnF25_2018_1 As Global.System.Data.DataColumn
        
        Private columnF25_2018_2 As Global.System.Data.DataColumn
        
        Private columnF26_2016_1 As Global.System.Data.DataColumn
        
        Private columnF26_2016_2 As Global.System.Data.DataColumn
        
        Private columnF26_2017_1 As Global.System.Data.DataColumn
        
        Private columnF26_2017_2 As Global.System.Data.DataColumn
        
        Private columnF26_2018_1 As Global.System.Data.DataColumn
        
        Private columnF26_2018_2 As Global.System.Data.DataColumn
        
        Private columnF27_2016_1 As Global.System.Data.DataColumn
        
        Private columnF27_2016_2 As Global.System.Data.DataColumn
        
        Private columnF27_2017_1 As Global.System.Data.DataColumn
        
        Private columnF27_2017_2 As Global.System.Data.DataColumn
        
        Private columnF27_2018_1 As Global.System.Data.DataColumn
        
        Private columnF27_2018_2 As Global.System.Data.DataColumn
        
        Private columnF28_2016_1 As Global.System.Data.DataColumn
        
        Private columnF28_2016_2 As Global.System.Data.DataColumn
        
        Private columnF28_2017_1 As Global.System.Data.DataColumn
        
        Private columnF28_2017_2 As Global.System.Data.DataColumn
        
        Private columnF28_2018_1 As Global.System.Data.DataColumn
        
        Private columnF28_2018_2 As Global.System.Data.DataColumn
        
        Private columnF29_2016_1 As Global.System.Data.DataColumn
        
        Private columnF29_2016_2 As Global.System.Data.DataColumn
        
        Private columnF29_2017_1 As Global.System.Data.DataColumn
        
        Private columnF29_2017_2 As Global.System.Data.DataColumn
        
        Private columnF29_2018_1 As Global.System.Data.DataColumn
        
        Private columnF29_2018_2 As Global.System.Data.DataColumn
        
        Private columnF30_2016_1 As Global.System.Data.DataColumn
        
        Private columnF30_2016_2 As Global.System.Data.DataColumn
        
        Private columnF30_2017_1 As Global.System.Data.DataColumn
        
        Private columnF30_2017_2 As Global.System.Data.DataColumn
        
        Private columnF30_2018_1 As Global.System.Data.DataColumn
        
        Private columnF30_2018_2 As Global.System.Data.DataColumn
        
        Private columnF1_2019_1 As Global.System.Data.DataColumn
        
        Private columnF1_2019_2 As Global.System.Data.DataColumn
        
        Private columnF2_2019_1 As Global.System.Data.DataColumn
        
        Private columnF2_2019_2 As Global.System.Data.DataColumn
        
        Private columnF3_2019_1 As Global.System.Data.DataColumn
        
        Private columnF3_2019_2 As Global.System.Data.DataColumn
        
        Private columnF4_2019_1 As Global.System.Data.DataColumn
        
        Private columnF4_2019_2 As Global.System.Data.DataColumn
        
        Private columnF5_2019_1 As Global.System.Data.DataColumn
        
        Private columnF5_2019_2 As Global.System.Data.DataColumn
        
        Private columnF6_2019_1 As Global.System.Data.DataColumn
        
        Private columnF6_2019_2 As Global.System.Data.DataColumn
        
        Private columnF7_2019_1 As Global.System.Data.DataColumn
        
        Private columnF7_2019_2 As Global.System.Data.DataColumn
        
        Private columnF8_2019_1 As Global.System.Data.DataColumn
        
        Private columnF8_2019_2 As Global.System.Data.DataColumn
        
        Private columnF9_2019_1 As Global.System.Data.DataColumn
        
        Private columnF9_2019_2 As Global.System.Data.DataColumn
        
        Private columnF10_2019_1 As Global.System.Data.DataColumn
        
        Private columnF10_2019_2 As Global.System.Data.DataColumn
        
        Private columnF11_2019_1 As Global.System.Data.DataColumn
        
        Private columnF11_2019_2 As Global.System.Data.DataColumn
        
        Private columnF12_2019_1 As Global.System.Data.DataColumn
        
        Private columnF12_2019_2 As Global.System.Data.DataColumn
        
        Private columnF13_2019_1 As Global.System.Data.DataColumn
        
        Private columnF13_2019_2 As Global.System.Data.DataColumn
        
        Private columnF14_2019_1 As Global.System.Data.DataColumn
        
        Private columnF14_2019_2 As Global.System.Data.DataColumn
        
        Private columnF15_2019_1 As Global.System.Data.DataColumn
        
        Private columnF15_2019_2 As Global.System.Data.DataColumn
        
        Private columnF16_2019_1 As Global.System.Data.DataColumn
        
        Private columnF16_2019_2 As Global.System.Data.DataColumn
        
        Private columnF17_2019_1 As Global.System.Data.DataColumn
        
        Private columnF17_2019_2 As Global.System.Data.DataColumn
        
        Private columnF18_2019_1 As Global.System.Data.DataColumn
        
        Private columnF18_2019_2 As Global.System.Data.DataColumn
        
        Private columnF19_2019_1 As Global.System.Data.DataColumn
        
        Private columnF19_2019_2 As Global.System.Data.DataColumn
        
        Private columnF20_2019_1 As Global.System.Data.DataColumn
        
        Private columnF20_2019_2 As Global.System.Data.DataColumn
        
        Private columnF21_2019_1 As Global.System.Data.DataColumn
        
        Private columnF21_2019_2 As Global.System.Data.DataColumn
        
        Private columnF22_2019_1 As Global.System.Data.DataColumn
        
        Private columnF22_2019_2 As Global.System.Data.DataColumn
        
        Private columnF23_2019_1 As Global.System.Data.DataColumn
        
        Private columnF23_2019_2 As Global.System.Data.DataColumn
        
        Private columnF24_2019_1 As Global.System.Data.DataColumn
        
        Private columnF24_2019_2 As Global.System.Data.DataColumn
        
        Private columnF25_2019_1 As Global.System.Data.DataColumn
        
        Private columnF25_2019_2 As Global.System.Data.DataColumn
        
        Private columnF26_2019_1 As Global.System.Data.DataColumn
        
        Private columnF26_2019_2 As Global.System.Data.DataColumn
        
        Private columnF27_2019_1 As Global.System.Data.DataColumn
        
        Private columnF27_2019_2 As Global.System.Data.DataColumn
        
        Private columnF28_2019_1 As Global.System.Data.DataColumn
        
        Private columnF28_2019_2 As Global.System.Data.DataColumn
        
        Private columnF29_2019_1 As Global.System.Data.DataColumn
        
        Private columnF29_2019_2 As Global.System.Data.DataColumn
        
        Private columnF30_2019_1 As Global.System.Data.DataColumn
        
        Private columnF30_2019_2 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DT_Statistika_KeseRowChanging As DT_Statistika_KeseRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DT_Statistika_KeseRowChanged As DT_Statistika_KeseRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DT_Statistika_KeseRowDeleting As DT_Statistika_KeseRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DT_Statistika_KeseRowDeleted As DT_Statistika_KeseRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DT_Statistika_Kese"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F1_2013_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF1_2013_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F1_2013_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF1_2013_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F1_2014_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF1_2014_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F1_2014_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF1_2014_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F1_2015_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF1_2015_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F1_2015_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF1_2015_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F4_2013_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF4_2013_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F4_2013_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF4_2013_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F4_2014_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF4_2014_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F4_2014_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF4_2014_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F4_2015_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF4_2015_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F5_2015_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF5_2015_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F5_2015_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF5_2015_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F5_2014_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF5_2014_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property F5_2014_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnF5_2014_2
            End Get
        End Property
        
    End Class
    
End Class
