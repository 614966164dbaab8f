Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.Utils.Drawing.Helpers
Imports DevExpress.Utils.MVVM
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMerenje
    Inherits Braroza.frmOsnovna

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcNazivIOpseg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents leKomitent As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update the weight
    ''' editors directly, but a slow Tick handler freezes the screen while it runs.
    ''' </summary>
    Friend WithEvents tmrOsvezavanje As System.Windows.Forms.Timer
    Friend WithEvents btnNovaRoba As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNoviPrevnoznik As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNoviKomitent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    ''' <summary>
    ''' A GridLookUpEdit lists its choices in a GridView popup, so several columns can be shown for
    ''' each row instead of a single display value.
    ''' </summary>
    Friend WithEvents leIzborVozaca As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrezimeIIme As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLKBroj As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBrojVozila As DevExpress.XtraGrid.Columns.GridColumn

    'prilikom otvaranja forme, prosledjuje se vrsta merenja:
    '0 za INPUT
    '1 za OUTPUT
    '2 za MERENJE NEZAVISNO
    Private intVrstaMerenje As Integer
    Private dtrAktivnaVagaPodaci As DataRow 'red u kojem su podaci vage na kojoj se vrsi merenje

    ''' <summary>
    ''' These tables are Nothing until code assigns them, so anything that reads them before they
    ''' are filled has to cope with Nothing.
    ''' </summary>
    Private dtTipoviMerenja As DataTable
    Private dtKomitenti As DataTable
    Private dtPrevoznici As DataTable
    Private dtRobe As DataTable
    Private dtRegistracije As DataTable

    Private objSifarnici As clsSifarnici
    Private objMerenje As clsMerenje
    Private dsMerenje As DataSet
    ''' <summary>
    ''' Boolean fields start as False, so this flag and the ones below mean "no" until code sets
    ''' them.
    ''' </summary>
    Private blnKoristiLiSeOpseg As Boolean

    Private blnRucnoMerenje As Boolean

#Region "Promenljive za namestanje poruke iz serijskog porta"
    ''' <summary>
    ''' Declared as Integer, so the stored weight carries no fractional part; a reading with
    ''' decimals loses them when it is assigned here.
    ''' </summary>
    Private intTezina As Integer 'ovde se upisuje pristigla tezina
    Private strStabilnost As String 'OVDE SE UPISUJE STABILNOST

#End Region

    Private blnAktivnaVagajedan As Boolean

    ''' <summary>
    ''' This and the next two values start at 0, which is what is seen when nothing was passed in.
    ''' </summary>
    Private intBrojMerenjaProsledjen As Integer 'ovde se upisuje ako se unese broj merenja a ono ne postoji
    Private intBrojDetaljaMerenjaProsledjen As Integer
    ''' <summary>
    ''' A Short holds values up to 32767, which is enough for a year number.
    ''' </summary>
    Private intGodinaProsledjena As Short
    Private blnIzArhive As Boolean 'ovo nam govori da li se u formi PRIKAZUJU podaci iz arhive. Ako je vrednost true onda se u formi neke stavke mogu menjati a neke ne

    Private blnSaPregleda As Boolean

    Private dtVozaci As DataTable

    Private blnZatvaraLiSeForma As Boolean
End Class
