Imports System.Resources
Imports C1.C1Zip
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents activeGrammerTipsTask As C1.Win.C1Tile.Template
    Friend WithEvents Tile9 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile10 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile11 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile12 As C1.Win.C1Tile.Tile
    Friend WithEvents activeMegaSpeechTask As C1.Win.C1Tile.Template
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pgBarUpdateOverAll As System.Windows.Forms.ProgressBar
    Friend WithEvents btnTestAllData As System.Windows.Forms.Button

#Region "Form Variables"

    Private mDataFileExists As Boolean = False
    Private mDataFileName As String = ""
    Private mFileName As String
    Private mToplamDosyaSayisi As Integer
    Private mIslenenDosyaSayisi As Integer
    Private panelAplha As Integer = 0
    ''' <summary>
    ''' myZip is Nothing until code assigns it, so any use must assign it first or check for
    ''' Nothing.
    ''' </summary>
    Private myZip As C1ZipFile
    Private veriTabanindaDersYok As Boolean = False
#End Region

    ''' <summary>
    ''' Every designer-created control stays Nothing until InitializeComponent runs, so any setup
    ''' that touches them must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form still releases its own resources even if disposing
        ' the container throws.
        Try
            ' Only clean up on explicit disposal. When called from the finalizer, disposing is
            ' False and other managed objects may already be finalized, so they must not be
            ' touched. components stays Nothing when the designer added no component that needs a
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
