' Holds the designer-managed side of the main window: WithEvents fields for its labels, picture
' boxes, data grids and their text columns, a masked password box, an admin checkbox, a link
' label, a restore button and a timer, plus a private admin flag. The Oracle client import brings
' the Oracle data access types into scope for the rest of the class. Construction runs
' InitializeComponent, which must populate these fields before anything uses them. Disposal
' releases the components container and then hands off to the base form.
Imports Oracle.DataAccess.Client
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets methods attach to them with Handles clauses. Assigning a
    ''' different instance to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents lblNbLocaJour As System.Windows.Forms.Label
    Friend WithEvents pbBackStat As System.Windows.Forms.PictureBox
    Friend WithEvents cbIsAdmin As System.Windows.Forms.CheckBox
    Friend WithEvents lblPwdClient As System.Windows.Forms.Label
    Friend WithEvents mtbPwdClient As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblLocaArchive As System.Windows.Forms.Label
    Friend WithEvents dgvLocaArchive As System.Windows.Forms.DataGridView
    Friend WithEvents lblMatArchive As System.Windows.Forms.Label
    Friend WithEvents dgvMatArchive As System.Windows.Forms.DataGridView
    Friend WithEvents lblClientArchive As System.Windows.Forms.Label
    Friend WithEvents dgvClientArchive As System.Windows.Forms.DataGridView
    Friend WithEvents pbBackArchive As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Grid column fields are grouped by the suffix of their names (Archive, LocaActu, Loca, Mat,
    ''' Client). Each suffix set matches one grid, so a column rename or removal has to keep its
    ''' grid's set consistent.
    ''' </summary>
    Friend WithEvents clnNoClientArchive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnNomClientArchive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnPrenomClientArchive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnTelClientArchive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnMailClientArchive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnAdresseClientArchive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnNoMatLocaActu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnTypeMatLocaActu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnMarqueMatLocaActu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnTailleMatLocaActu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnNoMatLoca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnTypeMatLoca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnMarqueMatLoca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnTailleMatLoca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnNoMatArchive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnTypeMatArchive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnMarqueMatArchive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnTailleMatArchive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lklURLTrop As System.Windows.Forms.LinkLabel
    Friend WithEvents clnNoLocaArchive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnPrenomLocaArchive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnDebutLocaArchive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnFinLocaArchive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnRestauClient As System.Windows.Forms.Button
    Friend WithEvents pbBackLoca As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogoDraraTix As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogoBookMeAbout As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogoBookMeLoca As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogoBookMeMat As System.Windows.Forms.PictureBox
    Friend WithEvents pbLogoBookMeStat As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update labels and
    ''' grids directly without marshalling.
    ''' </summary>
    Friend WithEvents timLocaActu As System.Windows.Forms.Timer
    Friend WithEvents lblNbLocaSaisonValue As System.Windows.Forms.Label
    Friend WithEvents lbl2ptNbLocaSaison As System.Windows.Forms.Label
    Friend WithEvents lblNbLocaSaison As System.Windows.Forms.Label
    Friend WithEvents clnNoMat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnTypeMat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnMarqueMat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnTailleMat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents clnNoLoca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnPrenomLoca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnHeureDebutLoca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnHeureFinLoca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnNoClientLoca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnNomLoca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnTelLoca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnAdresseLoca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnMailLoca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnNoClientClient As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnNomClient As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnPrenomClient As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnTelephoneClient As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnAdresseClient As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnMailClient As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnIsAdminClient As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level is private to the form. It starts as False until some code assigns it.
    ''' </summary>
    Dim isAdmin As Boolean

    ''' <summary>
    ''' InitializeComponent has to run first, because until it does every control field above is
    ''' Nothing and any access to one throws a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class still releases the window and its child controls
        ' even if disposing the components container throws.
        Try
            ' Disposing is False when the finalizer calls this method, and managed objects must
            ' not be touched then. The Nothing check covers a form whose designer never created a
            ' components container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose destroys the window handle and disposes the child controls. It
            ' has to run on both paths (disposing or finalizing) and after the container has been
            ' released.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
