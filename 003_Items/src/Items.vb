' A designer-generated partial UserControl that declares the text boxes it exposes to the
' designer, along with fields for an ADODB connection and recordset, string arrays of suppliers,
' item codes, descriptions and record numbers, and paging and selection state. The constructor
' sets the item code width before building the controls, and Dispose releases the component
' container before the base control.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Items
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base control is disposed even if disposing the component
        ' container throws.
        Try
            ' The container is only released on an explicit Dispose call, where disposing is True,
            ' and only if one was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtRec12 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec13 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec14 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec15 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec16 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec17 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec18 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec19 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec20 As System.Windows.Forms.TextBox
    Friend WithEvents txtRecMain As System.Windows.Forms.TextBox

    Dim FileName As String
    Dim cnn As ADODB.Connection
    Dim Record As ADODB.Recordset
    Dim ItemCodeWidth, ItemDesWidth As Integer
    Dim Supplier() As String
    Dim ItemCode() As String
    Dim ItemDescription() As String
    Dim RecNo() As String
    Dim ItemListCount As Integer
    Dim pItemCode() As String
    Dim pItemDescription() As String
    Dim pRecNo() As String
    Dim PageListCount As Integer
    Dim RowNo, SelRowNo, PageNo As Integer
    Dim RowSelected, AddNewFlag As Boolean

    Public Event FormKeydown As FormKeydownEventHandler

    Public Sub New()
        MyBase.New()

        ' This runs before InitializeComponent, so ItemCodeWidth is already 100 while the designer
        ' code runs, and ItemDesWidth is still 0.
        ItemCodeWidth = 100

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub
End Class
