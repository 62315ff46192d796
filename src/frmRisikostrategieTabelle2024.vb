Imports DevExpress.Data
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraSplashScreen
Imports TELTANOR.TELTANORDataSetTableAdapters

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmRisikostrategieTabelle2024
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for designer-created components; disposing the container disposes every component
    ''' added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets this form's methods subscribe to the events of these repository items
    ''' through Handles clauses. When one of these fields is assigned a new instance, those handlers
    ''' move from the old instance to the new one.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Declaring each check-box repository item as its own field lets each one carry separate
    ''' settings and separate event handlers, even when all of them edit Boolean cells.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit7 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' Banded grid columns appear beneath a grid band. These Friend fields can be reached by any
    ''' code in the same assembly, not only by this form.
    ''' </summary>
    Friend WithEvents colPHdokumentiert As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemCheckEdit8 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colBemerkung As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BarButtonItemclose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemCheckEdit9 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colnurS0S1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPHdokumentiertNein As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' The numbers and capitalisation in these band names say nothing about the order on screen. A
    ''' band's position comes from where it sits in its parent band collection.
    ''' </summary>
    Friend WithEvents gridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand8 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colPHdokumentiert_Ja As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPHdokumentiert_Nein As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' Both memo editors edit multi-line text. The memo-ex item opens the text in a drop-down
    ''' popup, while the memo item edits it inside the cell itself.
    ''' </summary>
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    ''' <summary>
    ''' Splash and wait forms shown through this manager run on their own UI thread. Code on that
    ''' thread cannot touch this form's controls directly.
    ''' </summary>
    Friend WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    ''' <summary>
    ''' Like the other column fields, this is only a reference to a grid column. Each is assigned
    ''' before the form's events can reach it.
    ''' </summary>
    Friend WithEvents colSchreibschutz As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemCheckEdit10 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colA_STD_Ausweis As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colA_STD_Bewertung As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colA_STD_IKS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colA_STD_Nachweis As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colA_STD_S0 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colA_STD_S1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn

    ''' <summary>
    ''' Because this is typed as the base RepositoryItem, it can hold an editor of any repository
    ''' kind. It is private to this form.
    ''' </summary>
    Private emptyEditor As RepositoryItem
    ''' <summary>
    ''' Unlike the fields around it, this is public, so code outside the form can set it directly.
    ''' As a plain String field, it runs no check and raises no notification when assigned.
    ''' </summary>
    Public _BaumJahr As String

    ''' <summary>
    ''' These references are private, so only this form's own members can read or replace them. Each
    ''' one is Nothing until something assigns it, so any code that uses them must run after they
    ''' are set.
    ''' </summary>
    Private _Arbeitspapier_aus_Handbuch As ArbeitspapierModul
    Private _Arbeitspapier As Arbeitspapier
    Private _uCAP As ucArbeitsplatz

End Class
