' Declares the fields of a child form, which inherits FRM__CHIL and works with a CLEMGDOCU object,
' two DataSets and a CLE__CLDP parameter object. The region below declares the controls, each
' WithEvents so that handlers with Handles clauses can attach to their events. A bar manager docks
' a toolbar of command buttons. A four-page tab control groups label and editor pairs for the
' field families prefixed vett, comm, cari and prop. Code and destination fields use numeric
' editors, type fields use combo boxes, and the rest use string editors.
Partial Public Class FRMMGSCTR
    Inherits FRM__CHIL

    Public oCleDocu As CLEMGDOCU
    ''' <summary>
    ''' Both DataSets are public fields typed only as DataSet, so no table layout is fixed here and
    ''' any code holding the form can read or replace them.
    ''' </summary>
    Public dsSctr As System.Data.DataSet
    Public dsSctrTesta As System.Data.DataSet
    ''' <summary>
    ''' Public like the fields above, so callers can set it directly on the form instance.
    ''' </summary>
    Public oCallParams As CLE__CLDP

#Region "Windows Form Designer generated code "
    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer
    Public WithEvents pnSctr As SytaVan.NTSPanel
    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    ''' <summary>
    ''' The four dock controls mark the form edges where NtsBarManager1 can dock bars such as
    ''' tlbMain.
    ''' </summary>
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' The tlb buttons that follow are separate fields, so a handler for one button's events does
    ''' not fire for the others.
    ''' </summary>
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbNuovo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbSalva As SytaVan.NTSBarButtonItem
    Public WithEvents tlbCancella As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRipristina As SytaVan.NTSBarButtonItem
    Public WithEvents tlbZoom As SytaVan.NTSBarButtonItem
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents lbriferim As SytaVan.NTSLabel
    ''' <summary>
    ''' The lbXx_ controls are labels rather than editors, so they only show text and accept no
    ''' typing.
    ''' </summary>
    Public WithEvents lbXx_riferim As SytaVan.NTSLabel
    Public WithEvents cbEt_vetttipo As SytaVan.NTSComboBox
    Public WithEvents lbEt_vetttipo As SytaVan.NTSLabel
    Public WithEvents lbXx_vettcod As SytaVan.NTSLabel
    ''' <summary>
    ''' A numeric editor, unlike edEt_vettalbo, which is a string editor.
    ''' </summary>
    Public WithEvents edEt_vettcod As SytaVan.NTSTextBoxNum
    Public WithEvents lbEt_vettalbo As SytaVan.NTSLabel
    Public WithEvents edEt_vettalbo As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_vettcod As SytaVan.NTSLabel
    Public WithEvents NtsPanel2 As SytaVan.NTSPanel
    ''' <summary>
    ''' Each of the first three pages has its own panel field, pnSctrPage1 to pnSctrPage3, which is
    ''' declared right after it.
    ''' </summary>
    Public WithEvents tsSctr As SytaVan.NTSTabControl
    Public WithEvents tsSctrPage1 As SytaVan.NTSTabPage
    Public WithEvents pnSctrPage1 As SytaVan.NTSPanel
    Public WithEvents tsSctrPage2 As SytaVan.NTSTabPage
    Public WithEvents pnSctrPage2 As SytaVan.NTSPanel
    Public WithEvents tsSctrPage3 As SytaVan.NTSTabPage
    Public WithEvents pnSctrPage3 As SytaVan.NTSPanel
    ''' <summary>
    ''' Unlike pages 1 to 3, this page has no panel field declared beside it.
    ''' </summary>
    Public WithEvents tsSctrPage4 As SytaVan.NTSTabPage
    Public WithEvents pnTop As SytaVan.NTSPanel
    Public WithEvents lbEt_commdest As SytaVan.NTSLabel
    Public WithEvents edEt_commdest As SytaVan.NTSTextBoxNum
    Public WithEvents lbEt_commcod As SytaVan.NTSLabel
    Public WithEvents edEt_commcod As SytaVan.NTSTextBoxNum
    Public WithEvents lbEt_commtipo As SytaVan.NTSLabel
    Public WithEvents cbEt_commtipo As SytaVan.NTSComboBox
    Public WithEvents edEt_commrs2 As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_commrs1 As SytaVan.NTSLabel
    Public WithEvents edEt_commrs1 As SytaVan.NTSTextBoxStr
    ''' <summary>
    ''' Despite the ed prefix, this is declared as a label, so it displays text and cannot be edited
    ''' like edEt_commstat.
    ''' </summary>
    Public WithEvents edXx_commstat As SytaVan.NTSLabel
    Public WithEvents lbEt_commcitt As SytaVan.NTSLabel
    Public WithEvents edEt_commcitt As SytaVan.NTSTextBoxStr
    Public WithEvents edEt_commind As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_commstat As SytaVan.NTSLabel
    Public WithEvents lbEt_commcap As SytaVan.NTSLabel
    Public WithEvents edEt_commstat As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_commind As SytaVan.NTSLabel
    Public WithEvents edEt_commcap As SytaVan.NTSTextBoxStr
    Public WithEvents edEt_commprov As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_commprov As SytaVan.NTSLabel
    Public WithEvents edEt_commmail As SytaVan.NTSTextBoxStr
    Public WithEvents edEt_commpi As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_commmail As SytaVan.NTSLabel
    Public WithEvents edEt_commtel As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_commpi As SytaVan.NTSLabel
    Public WithEvents edEt_commcf As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_commcf As SytaVan.NTSLabel
    Public WithEvents lbEt_commtel As SytaVan.NTSLabel
    ''' <summary>
    ''' The cari fields mirror the comm fields: numeric editors for code and destination, a combo
    ''' for type, and string editors for the other fields.
    ''' </summary>
    Public WithEvents edEt_carimail As SytaVan.NTSTextBoxStr
    Public WithEvents edEt_caripi As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_carimail As SytaVan.NTSLabel
    Public WithEvents edEt_caritel As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_caripi As SytaVan.NTSLabel
    Public WithEvents edEt_caricf As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_caricf As SytaVan.NTSLabel
    Public WithEvents lbEt_caritel As SytaVan.NTSLabel
    Public WithEvents lbXx_caristat As SytaVan.NTSLabel
    Public WithEvents lbEt_caricitt As SytaVan.NTSLabel
    Public WithEvents edEt_caricitt As SytaVan.NTSTextBoxStr
    Public WithEvents edEt_cariind As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_caristat As SytaVan.NTSLabel
    Public WithEvents lbEt_caricap As SytaVan.NTSLabel
    Public WithEvents edEt_caristat As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_cariind As SytaVan.NTSLabel
    Public WithEvents edEt_caricap As SytaVan.NTSTextBoxStr
    Public WithEvents edEt_cariprov As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_cariprov As SytaVan.NTSLabel
    Public WithEvents edEt_carirs2 As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_carirs1 As SytaVan.NTSLabel
    Public WithEvents edEt_carirs1 As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_caridest As SytaVan.NTSLabel
    Public WithEvents edEt_caridest As SytaVan.NTSTextBoxNum
    Public WithEvents lbEt_caricod As SytaVan.NTSLabel
    Public WithEvents edEt_caricod As SytaVan.NTSTextBoxNum
    Public WithEvents lbEt_caritipo As SytaVan.NTSLabel
    Public WithEvents cbEt_caritipo As SytaVan.NTSComboBox
    ''' <summary>
    ''' Only mail, pi and tel editors and a mail label are declared for the prop family.
    ''' </summary>
    Public WithEvents edEt_propmail As SytaVan.NTSTextBoxStr
    Public WithEvents edEt_proppi As SytaVan.NTSTextBoxStr
    Public WithEvents lbEt_propmail As SytaVan.NTSLabel
    Public WithEvents edEt_proptel As SytaVan.NTSTextBoxStr
    ''' <summary>
    ''' This button uses the same type as the other toolbar buttons even though it is declared apart
    ''' from them.
    ''' </summary>
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
#End Region 

End Class
