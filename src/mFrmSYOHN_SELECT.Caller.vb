' Sets up a selection form. It declares two radio buttons, its state fields and its per-field
' buffers, and lets a caller pass in a shared database object through CommDB. When the form
' closes, it shuts down the connection only if the form itself opened it.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Partial Public Class mFrmSYOHN_SELECT

    Public WithEvents rbn定価 As System.Windows.Forms.RadioButton
    Public WithEvents rbn売単価 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Must be assigned an object, not Nothing, because the setter reads value.mcnnMate. The object
    ''' and its connection are stored in shared variables that FormClosed later uses.
    ''' </summary>
    Public WriteOnly Property CommDB() As clsCommDB.mclsCommDB
        Set(ByVal value As clsCommDB.mclsCommDB)
            gobjCommDB = value
            gcnnMate = value.mcnnMate
        End Set
    End Property

    Public mbln初期表示 As Boolean = False
    Public mblnTaxMode As Boolean = False
    Public mintSiire_Type As Integer = 0
    Public mstrSiire As String = "仕入先*:"
    Public mintSiire_CD As Integer = 0
    Public mstrSiire_NM As String = ""


    Private mconCONTROL As New System.Windows.Forms.Control
    Private cntTextBox(12) As System.Windows.Forms.TextBox
    Private mDBTable As New DataTable
    Private Fkey(24) As Boolean
    Private mstr画面定義_File As String = "\INI\SYOHN_SELECT.xml"
    Private Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
    Public mXml画面定義 As New XmlData
    Private serializer As New XmlSerializer(GetType(XmlData))
    Private mintMax_項目 As Integer = 24
    ''' <summary>
    ''' Field initializers run in order, so mintMax_項目 is already 24 here and the array gets 25
    ''' slots, indexes 0 to 24, the same as Fkey.
    ''' </summary>
    Public gudt項目Data(mintMax_項目) As 項目

    Public Sub New()
        InitializeComponent()
        ' Every instance starts with multiple selection turned on.
        mblnMultiSelect = True
        mbln初期表示 = False
    End Sub

    ''' <summary>
    ''' Closes the connection only when this dialog opened it itself (gblnDBOpen True); a connection
    ''' passed in through CommDB stays open for the caller.
    ''' </summary>
    Private Sub mFrmSYOHN_SELECT_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If gblnDBOpen = True Then
            gobjCommDB.psb共通終了()
            gobjCommDB.mcnnMate.Close()
        End If
    End Sub
End Class
