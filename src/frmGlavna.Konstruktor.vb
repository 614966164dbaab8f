' Sets up the main ribbon form: the constructor builds the designer controls, two clsVaga objects
' are created only on first use, and disposal frees the designer components before the base form.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Svg

Partial Public Class frmGlavna
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer

    Private ReadOnly objVaga1 As Lazy(Of clsVaga) = New Lazy(Of clsVaga)(Function() Me.fncInstancirajVagu1())
    ''' <summary>
    ''' Neither factory runs until Value is first read; Lazy's default mode then runs it once, even
    ''' across threads, and caches the result.
    ''' </summary>
    Private ReadOnly objVaga2 As Lazy(Of clsVaga) = New Lazy(Of clsVaga)(Function() Me.fncInstancirajVagu2())

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form is still disposed if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
