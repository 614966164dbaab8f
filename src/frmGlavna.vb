' Declares the members of a DevExpress ribbon form: docking objects, a layout control with groups,
' separators and empty-space items, labels and buttons in two parallel sets, ribbon bar items with
' a popup menu, and a block of private state fields. The WithEvents declarations let methods of
' this class attach handlers through Handles clauses. The private fields hold plain values or
' references that start at their Visual Basic defaults until code assigns them.
Imports System.ComponentModel
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Media

Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.Docking2010


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmGlavna
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new object to one detaches any
    ''' Handles-bound handlers from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents bbiPregledPoVrsti As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The dock manager, this dock panel, its control container and the auto-hide container
    ''' declared last are all docking objects.
    ''' </summary>
    Friend WithEvents dmKontroleVage As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents dpVage As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents lcSveKontrole As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' This label, the Reset, Tara and Nula buttons and the group below form one set, and the
    ''' fields from lblTezinaVaga2 onward repeat it with a Dva or 2 suffix. A change to one set
    ''' likely needs the same change in the other.
    ''' </summary>
    Friend WithEvents lblTezina1 As System.Windows.Forms.Label
    Friend WithEvents lcgVagaJedan As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTara As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNula As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTezinaVaga2 As System.Windows.Forms.Label
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgVaga2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnResetDva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTaraDva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNulaDva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A CheckEdit exposes its state through Checked, so code reading it gets a Boolean.
    ''' </summary>
    Friend WithEvents chkKomunikacija As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblStatusVaga1 As System.Windows.Forms.Label
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblStatusVaga2 As System.Windows.Forms.Label
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bsiBrojOtvorenih As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bbiPregledPoPrevozniku As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PadajuciPregledMerenja As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bbiPregledZaDan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPregledZaMesec As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPregledZaGodinu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPregledStorniranih As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPregledPoVagaru As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiArhiviranje As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPregledArhive As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiVerzija As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bbiHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiVozaci As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents hideContainerRight As DevExpress.XtraBars.Docking.AutoHideContainer

#Region "Deklaracije- promenljive i konstante"
    ''' <summary>
    ''' Reference fields such as these DataRows and the DataTable are Nothing until assigned, so
    ''' reading a column through them before that throws NullReferenceException.
    ''' </summary>
    Private dtrPrijavljenOperater As DataRow
    Private objSifarnici As clsSifarnici
    Private blnJednaVaga As Boolean
    ''' <summary>
    ''' Both names on this line are DataRow, since one As clause covers every name before it.
    ''' </summary>
    Private dtrAktivnaVagaPodaci, dtrAktivnaVaga2Podaci As DataRow
    Private dtVage As DataTable
    ''' <summary>
    ''' A Byte holds only 0 to 255. With the default overflow checks, assigning 256 raises
    ''' OverflowException instead of wrapping to 0.
    ''' </summary>
    Private bytLokacijaVage As Byte
    ''' <summary>
    ''' These Boolean flags start as False, so each feature they guard stays off until code sets it.
    ''' </summary>
    Private blnSerijskiBroj As Boolean
    Private blnPretovar As Boolean
    Private blnAutoPanel As Boolean
    ''' <summary>
    ''' The 1 and 2 suffixes here and on the String fields match the two control sets. An unassigned
    ''' Integer reads as 0.
    ''' </summary>
    Private intTezina1 As Integer
    Private intTezina2 As Integer
    Private strStabilnost1 As String
    Private strStabilnost2 As String
    Private blnZatvaranje As Boolean

#End Region

End Class
