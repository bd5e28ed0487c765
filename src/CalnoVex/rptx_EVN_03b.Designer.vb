Partial Class rptx_EVN_03b
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the report designer
    'It can be modified using the report designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabel282 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel281 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel280 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel279 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel278 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel277 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel276 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel266 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel267 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel268 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel263 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel264 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel265 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel269 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel273 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel274 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel275 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel270 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel271 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel272 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel253 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel254 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel255 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel250 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel251 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel252 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel256 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel260 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel261 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel262 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel257 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel258 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel259 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel249 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel239 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel240 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel241 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel236 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel237 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel238 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel242 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel246 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel247 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel248 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel243 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel244 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel245 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel235 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel225 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel226 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel227 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel222 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel223 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel224 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel228 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel232 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel233 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel234 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel229 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel230 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel231 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel220 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel221 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel219 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel217 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel218 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel209 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel210 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel208 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel206 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel207 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel211 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel215 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel216 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel214 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel212 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel213 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel198 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel199 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel197 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel195 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel196 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel200 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel204 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel205 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel203 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel201 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel202 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel194 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel193 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel192 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel191 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel190 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel189 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel188 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel187 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel186 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel176 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel177 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel178 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel173 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel174 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel175 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel179 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel183 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel184 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel185 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel180 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel181 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel182 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel172 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel162 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel163 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel164 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel159 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel160 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel161 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel165 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel169 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel170 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel171 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel166 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel167 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel168 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel149 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel150 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel151 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel146 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel147 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel148 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel152 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel156 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel157 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel158 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel153 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel154 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel155 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel145 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel135 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel136 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel137 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel132 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel133 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel134 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel138 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel142 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel143 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel144 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel139 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel140 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel141 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel130 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel131 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel128 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel129 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel127 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel119 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel120 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel118 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel116 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel117 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel121 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel125 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel126 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel124 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel122 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel123 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel108 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel109 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel99 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel88 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel94 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel110 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel114 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel115 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel113 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel111 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel112 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel87 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel71 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel70 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel69 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel67 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel64 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel63 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel51 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel46 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel38 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel107 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel106 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel105 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel104 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel103 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel102 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel101 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel100 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel98 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel96 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel97 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel95 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel93 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel91 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel92 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel86 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel85 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel90 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel89 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel62 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel50 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel37 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel84 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel83 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel82 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel81 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel80 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel79 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel76 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel77 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel78 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel73 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel74 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel75 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel61 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel66 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel65 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel60 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel56 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel55 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel54 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel59 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel58 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel57 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel48 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel47 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel49 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel45 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel41 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel40 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel39 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel44 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel43 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel42 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel36 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel35 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel34 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel33 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel32 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel29 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel72 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel68 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.txtUser = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCopyRight = New DevExpress.XtraReports.UI.XRLabel()
        Me.DS_IZVJESTAJIX1 = New CalnoVex.DS_IZVJESTAJIX()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblProtokol = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblID = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRef = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabel53 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel52 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        CType(Me.DS_IZVJESTAJIX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel282, Me.XrLabel281, Me.XrLabel280, Me.XrLabel279, Me.XrLabel278, Me.XrLabel277, Me.XrLabel276, Me.XrLabel266, Me.XrLabel267, Me.XrLabel268, Me.XrLabel263, Me.XrLabel264, Me.XrLabel265, Me.XrLabel269, Me.XrLabel273, Me.XrLabel274, Me.XrLabel275, Me.XrLabel270, Me.XrLabel271, Me.XrLabel272, Me.XrLabel253, Me.XrLabel254, Me.XrLabel255, Me.XrLabel250, Me.XrLabel251, Me.XrLabel252, Me.XrLabel256, Me.XrLabel260, Me.XrLabel261, Me.XrLabel262, Me.XrLabel257, Me.XrLabel258, Me.XrLabel259, Me.XrLabel249, Me.XrLabel239, Me.XrLabel240, Me.XrLabel241, Me.XrLabel236, Me.XrLabel237, Me.XrLabel238, Me.XrLabel242, Me.XrLabel246, Me.XrLabel247, Me.XrLabel248, Me.XrLabel243, Me.XrLabel244, Me.XrLabel245, Me.XrLabel235, Me.XrLabel225, Me.XrLabel226, Me.XrLabel227, Me.XrLabel222, Me.XrLabel223, Me.XrLabel224, Me.XrLabel228, Me.XrLabel232, Me.XrLabel233, Me.XrLabel234, Me.XrLabel229, Me.XrLabel230, Me.XrLabel231, Me.XrLabel220, Me.XrLabel221, Me.XrLabel219, Me.XrLabel217, Me.XrLabel218, Me.XrLabel209, Me.XrLabel210, Me.XrLabel208, Me.XrLabel206, Me.XrLabel207, Me.XrLabel211, Me.XrLabel215, Me.XrLabel216, Me.XrLabel214, Me.XrLabel212, Me.XrLabel213, Me.XrLabel198, Me.XrLabel199, Me.XrLabel197, Me.XrLabel195, Me.XrLabel196, Me.XrLabel200, Me.XrLabel204, Me.XrLabel205, Me.XrLabel203, Me.XrLabel201, Me.XrLabel202, Me.XrLabel194, Me.XrLabel193, Me.XrLabel192, Me.XrLabel191, Me.XrLabel190, Me.XrLabel189, Me.XrLabel188, Me.XrLabel187, Me.XrLabel186, Me.XrLabel176, Me.XrLabel177, Me.XrLabel178, Me.XrLabel173, Me.XrLabel174, Me.XrLabel175, Me.XrLabel179, Me.XrLabel183, Me.XrLabel184, Me.XrLabel185, Me.XrLabel180, Me.XrLabel181, Me.XrLabel182, Me.XrLabel172, Me.XrLabel162, Me.XrLabel163, Me.XrLabel164, Me.XrLabel159, Me.XrLabel160, Me.XrLabel161, Me.XrLabel165, Me.XrLabel169, Me.XrLabel170, Me.XrLabel171, Me.XrLabel166, Me.XrLabel167, Me.XrLabel168, Me.XrLabel149, Me.XrLabel150, Me.XrLabel151, Me.XrLabel146, Me.XrLabel147, Me.XrLabel148, Me.XrLabel152, Me.XrLabel156, Me.XrLabel157, Me.XrLabel158, Me.XrLabel153, Me.XrLabel154, Me.XrLabel155, Me.XrLabel145, Me.XrLabel135, Me.XrLabel136, Me.XrLabel137, Me.XrLabel132, Me.XrLabel133, Me.XrLabel134, Me.XrLabel138, Me.XrLabel142, Me.XrLabel143, Me.XrLabel144, Me.XrLabel139, Me.XrLabel140, Me.XrLabel141, Me.XrLabel130, Me.XrLabel131, Me.XrLabel128, Me.XrLabel129, Me.XrLabel127, Me.XrLabel119, Me.XrLabel120, Me.XrLabel118, Me.XrLabel116, Me.XrLabel117, Me.XrLabel121, Me.XrLabel125, Me.XrLabel126, Me.XrLabel124, Me.XrLabel122, Me.XrLabel123, Me.XrLabel108, Me.XrLabel109, Me.XrLabel99, Me.XrLabel88, Me.XrLabel94, Me.XrLabel110, Me.XrLabel114, Me.XrLabel115, Me.XrLabel113, Me.XrLabel111, Me.XrLabel112, Me.XrLabel87, Me.XrLabel71, Me.XrLabel70, Me.XrLabel69, Me.XrLabel67, Me.XrLabel64, Me.XrLabel63, Me.XrLabel51, Me.XrLabel46, Me.XrLabel38, Me.XrLabel30, Me.XrLabel28, Me.XrLabel15, Me.XrLabel3, Me.XrLabel107, Me.XrLabel106, Me.XrLabel105, Me.XrLabel104, Me.XrLabel103, Me.XrLabel102, Me.XrLabel101, Me.XrLabel100, Me.XrLabel98, Me.XrLabel96, Me.XrLabel97, Me.XrLabel95, Me.XrLabel93, Me.XrLabel91, Me.XrLabel92, Me.XrLabel86, Me.XrLabel85, Me.XrLabel90, Me.XrLabel89, Me.XrLabel62, Me.XrLabel50, Me.XrLabel37, Me.XrLabel84, Me.XrLabel83, Me.XrLabel82, Me.XrLabel81, Me.XrLabel80, Me.XrLabel79, Me.XrLabel76, Me.XrLabel77, Me.XrLabel78, Me.XrLabel73, Me.XrLabel74, Me.XrLabel75, Me.XrLabel61, Me.XrLabel66, Me.XrLabel65, Me.XrLabel60, Me.XrLabel56, Me.XrLabel55, Me.XrLabel54, Me.XrLabel59, Me.XrLabel58, Me.XrLabel57, Me.XrLabel48, Me.XrLabel47, Me.XrLabel49, Me.XrLabel45, Me.XrLabel41, Me.XrLabel40, Me.XrLabel39, Me.XrLabel44, Me.XrLabel43, Me.XrLabel42, Me.XrLabel36, Me.XrLabel35, Me.XrLabel34, Me.XrLabel33, Me.XrLabel32, Me.XrLabel31, Me.XrLabel12, Me.XrLabel11, Me.XrLabel10, Me.XrLabel29, Me.XrLabel27, Me.XrLabel25, Me.XrLabel72, Me.XrLabel68, Me.XrLabel9, Me.XrLabel8, Me.XrLabel7, Me.XrLabel6, Me.XrLabel5, Me.XrLabel4, Me.XrLabel2, Me.XrLabel1})
        Me.Detail.HeightF = 824.2365!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel282
        '
        Me.XrLabel282.Borders = CType(14, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel282.CanGrow = False
        Me.XrLabel282.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_PPU", "{0:n2}")})
        Me.XrLabel282.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel282.LocationFloat = New DevExpress.Utils.PointFloat(744.8228!, 745.4867!)
        Me.XrLabel282.Multiline = True
        Me.XrLabel282.Name = "XrLabel282"
        Me.XrLabel282.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel282.SizeF = New System.Drawing.SizeF(42.17706!, 25.41656!)
        Me.XrLabel282.StylePriority.UseBorders = False
        Me.XrLabel282.StylePriority.UseFont = False
        Me.XrLabel282.StylePriority.UseTextAlignment = False
        Me.XrLabel282.Text = "XrLabel282"
        Me.XrLabel282.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel282.WordWrap = False
        '
        'XrLabel281
        '
        Me.XrLabel281.Borders = CType(14, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel281.CanGrow = False
        Me.XrLabel281.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_PP5", "{0:n2}")})
        Me.XrLabel281.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel281.LocationFloat = New DevExpress.Utils.PointFloat(744.8229!, 647.9868!)
        Me.XrLabel281.Multiline = True
        Me.XrLabel281.Name = "XrLabel281"
        Me.XrLabel281.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel281.SizeF = New System.Drawing.SizeF(42.17706!, 25.41699!)
        Me.XrLabel281.StylePriority.UseBorders = False
        Me.XrLabel281.StylePriority.UseFont = False
        Me.XrLabel281.StylePriority.UseTextAlignment = False
        Me.XrLabel281.Text = "XrLabel281"
        Me.XrLabel281.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel281.WordWrap = False
        '
        'XrLabel280
        '
        Me.XrLabel280.Borders = CType(14, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel280.CanGrow = False
        Me.XrLabel280.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_PP4", "{0:n2}")})
        Me.XrLabel280.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel280.LocationFloat = New DevExpress.Utils.PointFloat(744.8229!, 527.2959!)
        Me.XrLabel280.Multiline = True
        Me.XrLabel280.Name = "XrLabel280"
        Me.XrLabel280.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel280.SizeF = New System.Drawing.SizeF(42.17706!, 37.22217!)
        Me.XrLabel280.StylePriority.UseBorders = False
        Me.XrLabel280.StylePriority.UseFont = False
        Me.XrLabel280.StylePriority.UseTextAlignment = False
        Me.XrLabel280.Text = "XrLabel280"
        Me.XrLabel280.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel280.WordWrap = False
        '
        'XrLabel279
        '
        Me.XrLabel279.Borders = CType(14, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel279.CanGrow = False
        Me.XrLabel279.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_PP3", "{0:n2}")})
        Me.XrLabel279.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel279.LocationFloat = New DevExpress.Utils.PointFloat(744.8229!, 330.4138!)
        Me.XrLabel279.Multiline = True
        Me.XrLabel279.Name = "XrLabel279"
        Me.XrLabel279.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel279.SizeF = New System.Drawing.SizeF(42.17706!, 33.74991!)
        Me.XrLabel279.StylePriority.UseBorders = False
        Me.XrLabel279.StylePriority.UseFont = False
        Me.XrLabel279.StylePriority.UseTextAlignment = False
        Me.XrLabel279.Text = "XrLabel279"
        Me.XrLabel279.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel279.WordWrap = False
        '
        'XrLabel278
        '
        Me.XrLabel278.Borders = CType(14, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel278.CanGrow = False
        Me.XrLabel278.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_PP2", "{0:n2}")})
        Me.XrLabel278.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel278.LocationFloat = New DevExpress.Utils.PointFloat(744.8229!, 225.0!)
        Me.XrLabel278.Multiline = True
        Me.XrLabel278.Name = "XrLabel278"
        Me.XrLabel278.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel278.SizeF = New System.Drawing.SizeF(42.17706!, 37.22217!)
        Me.XrLabel278.StylePriority.UseBorders = False
        Me.XrLabel278.StylePriority.UseFont = False
        Me.XrLabel278.StylePriority.UseTextAlignment = False
        Me.XrLabel278.Text = "XrLabel278"
        Me.XrLabel278.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel278.WordWrap = False
        '
        'XrLabel277
        '
        Me.XrLabel277.Borders = CType(14, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel277.CanGrow = False
        Me.XrLabel277.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_PP1", "{0:n2}")})
        Me.XrLabel277.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel277.LocationFloat = New DevExpress.Utils.PointFloat(744.8229!, 50.00026!)
        Me.XrLabel277.Multiline = True
        Me.XrLabel277.Name = "XrLabel277"
        Me.XrLabel277.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel277.SizeF = New System.Drawing.SizeF(42.17706!, 33.74999!)
        Me.XrLabel277.StylePriority.UseBorders = False
        Me.XrLabel277.StylePriority.UseFont = False
        Me.XrLabel277.StylePriority.UseTextAlignment = False
        Me.XrLabel277.Text = "XrLabel277"
        Me.XrLabel277.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel277.WordWrap = False
        '
        'XrLabel276
        '
        Me.XrLabel276.BackColor = System.Drawing.Color.Silver
        Me.XrLabel276.BorderColor = System.Drawing.Color.Black
        Me.XrLabel276.Borders = CType(7, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel276.CanGrow = False
        Me.XrLabel276.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel276.LocationFloat = New DevExpress.Utils.PointFloat(744.8229!, 0.0!)
        Me.XrLabel276.Multiline = True
        Me.XrLabel276.Name = "XrLabel276"
        Me.XrLabel276.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel276.SizeF = New System.Drawing.SizeF(42.17706!, 50.0!)
        Me.XrLabel276.StylePriority.UseBackColor = False
        Me.XrLabel276.StylePriority.UseBorderColor = False
        Me.XrLabel276.StylePriority.UseBorders = False
        Me.XrLabel276.StylePriority.UseFont = False
        Me.XrLabel276.StylePriority.UseTextAlignment = False
        Me.XrLabel276.Text = "Total"
        Me.XrLabel276.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrLabel276.WordWrap = False
        '
        'XrLabel266
        '
        Me.XrLabel266.Borders = CType(6, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel266.CanGrow = False
        Me.XrLabel266.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_04BODOVI", "{0:n2}")})
        Me.XrLabel266.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel266.LocationFloat = New DevExpress.Utils.PointFloat(673.0112!, 527.2955!)
        Me.XrLabel266.Multiline = True
        Me.XrLabel266.Name = "XrLabel266"
        Me.XrLabel266.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel266.SizeF = New System.Drawing.SizeF(36.00101!, 37.22229!)
        Me.XrLabel266.StylePriority.UseBorders = False
        Me.XrLabel266.StylePriority.UseFont = False
        Me.XrLabel266.StylePriority.UseTextAlignment = False
        Me.XrLabel266.Text = "XrLabel266"
        Me.XrLabel266.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel266.WordWrap = False
        '
        'XrLabel267
        '
        Me.XrLabel267.Borders = CType(6, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel267.CanGrow = False
        Me.XrLabel267.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_05BODOVI", "{0:n2}")})
        Me.XrLabel267.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel267.LocationFloat = New DevExpress.Utils.PointFloat(673.0031!, 647.9871!)
        Me.XrLabel267.Multiline = True
        Me.XrLabel267.Name = "XrLabel267"
        Me.XrLabel267.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel267.SizeF = New System.Drawing.SizeF(36.009!, 25.41663!)
        Me.XrLabel267.StylePriority.UseBorders = False
        Me.XrLabel267.StylePriority.UseFont = False
        Me.XrLabel267.StylePriority.UseTextAlignment = False
        Me.XrLabel267.Text = "XrLabel267"
        Me.XrLabel267.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel267.WordWrap = False
        '
        'XrLabel268
        '
        Me.XrLabel268.Borders = CType(6, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel268.CanGrow = False
        Me.XrLabel268.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_03BODOVI", "{0:n2}")})
        Me.XrLabel268.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel268.LocationFloat = New DevExpress.Utils.PointFloat(673.0112!, 330.4137!)
        Me.XrLabel268.Multiline = True
        Me.XrLabel268.Name = "XrLabel268"
        Me.XrLabel268.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel268.SizeF = New System.Drawing.SizeF(36.00455!, 33.74994!)
        Me.XrLabel268.StylePriority.UseBorders = False
        Me.XrLabel268.StylePriority.UseFont = False
        Me.XrLabel268.StylePriority.UseTextAlignment = False
        Me.XrLabel268.Text = "XrLabel268"
        Me.XrLabel268.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel268.WordWrap = False
        '
        'XrLabel263
        '
        Me.XrLabel263.Borders = CType(6, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel263.CanGrow = False
        Me.XrLabel263.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_01BODOVI", "{0:n2}")})
        Me.XrLabel263.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel263.LocationFloat = New DevExpress.Utils.PointFloat(673.0202!, 50.00019!)
        Me.XrLabel263.Multiline = True
        Me.XrLabel263.Name = "XrLabel263"
        Me.XrLabel263.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel263.SizeF = New System.Drawing.SizeF(36.0!, 33.74999!)
        Me.XrLabel263.StylePriority.UseBorders = False
        Me.XrLabel263.StylePriority.UseFont = False
        Me.XrLabel263.StylePriority.UseTextAlignment = False
        Me.XrLabel263.Text = "XrLabel263"
        Me.XrLabel263.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel263.WordWrap = False
        '
        'XrLabel264
        '
        Me.XrLabel264.Borders = CType(6, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel264.CanGrow = False
        Me.XrLabel264.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_02BODOVI", "{0:n2}")})
        Me.XrLabel264.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel264.LocationFloat = New DevExpress.Utils.PointFloat(673.0112!, 225.0002!)
        Me.XrLabel264.Multiline = True
        Me.XrLabel264.Name = "XrLabel264"
        Me.XrLabel264.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel264.SizeF = New System.Drawing.SizeF(36.00912!, 37.22217!)
        Me.XrLabel264.StylePriority.UseBorders = False
        Me.XrLabel264.StylePriority.UseFont = False
        Me.XrLabel264.StylePriority.UseTextAlignment = False
        Me.XrLabel264.Text = "XrLabel264"
        Me.XrLabel264.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel264.WordWrap = False
        '
        'XrLabel265
        '
        Me.XrLabel265.Borders = CType(6, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel265.CanGrow = False
        Me.XrLabel265.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_04PROS", "{0:n2}")})
        Me.XrLabel265.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel265.LocationFloat = New DevExpress.Utils.PointFloat(708.8233!, 527.2954!)
        Me.XrLabel265.Multiline = True
        Me.XrLabel265.Name = "XrLabel265"
        Me.XrLabel265.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel265.SizeF = New System.Drawing.SizeF(35.99976!, 37.22229!)
        Me.XrLabel265.StylePriority.UseBorders = False
        Me.XrLabel265.StylePriority.UseFont = False
        Me.XrLabel265.StylePriority.UseTextAlignment = False
        Me.XrLabel265.Text = "XrLabel265"
        Me.XrLabel265.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel265.WordWrap = False
        '
        'XrLabel269
        '
        Me.XrLabel269.Borders = CType(6, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel269.CanGrow = False
        Me.XrLabel269.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_04B", "{0:n2}")})
        Me.XrLabel269.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel269.LocationFloat = New DevExpress.Utils.PointFloat(673.0065!, 599.657!)
        Me.XrLabel269.Multiline = True
        Me.XrLabel269.Name = "XrLabel269"
        Me.XrLabel269.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel269.SizeF = New System.Drawing.SizeF(71.81647!, 48.33002!)
        Me.XrLabel269.StylePriority.UseBorders = False
        Me.XrLabel269.StylePriority.UseFont = False
        Me.XrLabel269.StylePriority.UseTextAlignment = False
        Me.XrLabel269.Text = "XrLabel269"
        Me.XrLabel269.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel269.WordWrap = False
        '
        'XrLabel273
        '
        Me.XrLabel273.Borders = CType(6, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel273.CanGrow = False
        Me.XrLabel273.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_05C", "{0:n2}")})
        Me.XrLabel273.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel273.LocationFloat = New DevExpress.Utils.PointFloat(672.8704!, 721.4589!)
        Me.XrLabel273.Multiline = True
        Me.XrLabel273.Name = "XrLabel273"
        Me.XrLabel273.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel273.SizeF = New System.Drawing.SizeF(71.95245!, 24.02777!)
        Me.XrLabel273.StylePriority.UseBorders = False
        Me.XrLabel273.StylePriority.UseFont = False
        Me.XrLabel273.StylePriority.UseTextAlignment = False
        Me.XrLabel273.Text = "XrLabel273"
        Me.XrLabel273.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel273.WordWrap = False
        '
        'XrLabel274
        '
        Me.XrLabel274.Borders = CType(6, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel274.CanGrow = False
        Me.XrLabel274.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_03B", "{0:n2}")})
        Me.XrLabel274.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel274.LocationFloat = New DevExpress.Utils.PointFloat(672.8497!, 391.6636!)
        Me.XrLabel274.Multiline = True
        Me.XrLabel274.Name = "XrLabel274"
        Me.XrLabel274.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel274.SizeF = New System.Drawing.SizeF(71.97339!, 33.0!)
        Me.XrLabel274.StylePriority.UseBorders = False
        Me.XrLabel274.StylePriority.UseFont = False
        Me.XrLabel274.StylePriority.UseTextAlignment = False
        Me.XrLabel274.Text = "XrLabel274"
        Me.XrLabel274.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel274.WordWrap = False
        '
        'XrLabel275
        '
        Me.XrLabel275.Borders = CType(6, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel275.CanGrow = False
        Me.XrLabel275.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_03C", "{0:n2}")})
        Me.XrLabel275.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel275.LocationFloat = New DevExpress.Utils.PointFloat(672.8497!, 424.6637!)
        Me.XrLabel275.Multiline = True
        Me.XrLabel275.Name = "XrLabel275"
        Me.XrLabel275.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel275.SizeF = New System.Drawing.SizeF(71.97339!, 33.75003!)
        Me.XrLabel275.StylePriority.UseBorders = False
        Me.XrLabel275.StylePriority.UseFont = False
        Me.XrLabel275.StylePriority.UseTextAlignment = False
        Me.XrLabel275.Text = "XrLabel275"
        Me.XrLabel275.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel275.WordWrap = False
        '
        'XrLabel270
        '
        Me.XrLabel270.Borders = CType(6, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel270.CanGrow = False
        Me.XrLabel270.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_05PROS", "{0:n2}")})
        Me.XrLabel270.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel270.LocationFloat = New DevExpress.Utils.PointFloat(708.8303!, 647.9871!)
        Me.XrLabel270.Multiline = True
        Me.XrLabel270.Name = "XrLabel270"
        Me.XrLabel270.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel270.SizeF = New System.Drawing.SizeF(35.9931!, 25.41663!)
        Me.XrLabel270.StylePriority.UseBorders = False
        Me.XrLabel270.StylePriority.UseFont = False
        Me.XrLabel270.StylePriority.UseTextAlignment = False
        Me.XrLabel270.Text = "XrLabel270"
        Me.XrLabel270.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel270.WordWrap = False
        '
        'XrLabel271
        '
        Me.XrLabel271.Borders = CType(6, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel271.CanGrow = False
        Me.XrLabel271.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_03D", "{0:n2}")})
        Me.XrLabel271.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel271.LocationFloat = New DevExpress.Utils.PointFloat(672.8497!, 458.4137!)
        Me.XrLabel271.Multiline = True
        Me.XrLabel271.Name = "XrLabel271"
        Me.XrLabel271.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel271.SizeF = New System.Drawing.SizeF(71.97339!, 35.82999!)
        Me.XrLabel271.StylePriority.UseBorders = False
        Me.XrLabel271.StylePriority.UseFont = False
        Me.XrLabel271.StylePriority.UseTextAlignment = False
        Me.XrLabel271.Text = "XrLabel271"
        Me.XrLabel271.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel271.WordWrap = False
        '
        'XrLabel272
        '
        Me.XrLabel272.Borders = CType(6, DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel272.CanGrow = False
        Me.XrLabel272.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DTX_EvaluacijaNova.N_EV7_03E", "{0:n2}")})
        Me.XrLabel272.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.XrLabel272.LocationFloat = New DevExpress.Utils.PointFloat(672.8497!, 494.2436!)
        Me.XrLabel272.Multiline = True
        Me.XrLabel272.Name = "XrLabel272"
        Me.XrLabel272.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
    End Sub

End Class
