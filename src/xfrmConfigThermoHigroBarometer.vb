' Declares the designer-side half of a DevExpress XtraForm: its layout items and editor controls,
' a few private state fields, disposal of its component container, and a constructor. The state
' fields get their defaults (-1, False, a new AutoRun) when an instance is created, before the
' constructor body calls InitializeComponent. Option Compare Text makes string comparisons in this
' file (=, <, >, Like) ignore case.
Option Compare Text

Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Columns

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xfrmConfigThermoHigroBarometer
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only when disposing is True, meaning Dispose was
        ' called explicitly rather than from the finalizer. The Nothing check is there because the
        ' container may never have been created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class dispose runs in every case, whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer   
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and assigning a new object to one
    ''' of the fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents SimpleLabelItem8 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bedTWaterLow As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents bedTWaterHigh As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkAutorun As System.Windows.Forms.CheckBox
    Friend WithEvents btnInicjalizacja As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkDirectModule As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ExArchiveEnabled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ExArchivePassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExArchiveUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExArchiveDatabase As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExArchiveHost As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPokazTemperWody As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtT2Name As DevExpress.XtraEditors.TextEdit
    Friend WithEvents layT2Name As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' This field gets no initializer here, so it stays Nothing until some later code assigns it.
    ''' </summary>
    Private ixnebex As ThermoHigroBarometers.ThermoHigroBarometerBase
    ''' <summary>
    ''' The AutoRun instance is created along with each form and lives for the form's lifetime.
    ''' </summary>
    Private autorun As New AutoRun
    ''' <summary>
    ''' Starts at -1 and keeps that value until other code assigns it.
    ''' </summary>
    Private idCzujnika As Integer = -1
    Private isModulGotowy As Boolean = False
    Private isUserLogged As Boolean = False
    ''' <summary>
    ''' This field is Friend and is not created here, so it is Nothing unless other code sets it.
    ''' </summary>
    Friend _StickyWindow As StickyWindow

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
