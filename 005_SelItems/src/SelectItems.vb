' Designer-side part of a Windows Forms user control: it declares the control's text boxes,
' supplier label and combo box, an ADODB connection and recordset, and string arrays with counters
' and row, page and flag state. The constructor builds the controls through InitializeComponent,
' and Dispose releases the components container before the base control.
Imports ADODB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SelectItems
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtIC4 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC1 As System.Windows.Forms.TextBox
    Friend WithEvents txtHItemDes As System.Windows.Forms.TextBox
    Friend WithEvents txtHItemCode As System.Windows.Forms.TextBox
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents comSupplier As System.Windows.Forms.ComboBox

    Private FileName As String
    Private cnn As ADODB.Connection
    Private Record As ADODB.Recordset
    Private ItemCodeWidth As Integer = 100
    Private ItemDesWidth As Integer
    Private Supplier() As String
    ''' <summary>
    ''' ItemCode, ItemDescription and RecNo are declared alike, with ItemListCount as their count.
    ''' </summary>
    Private ItemCode() As String
    Private ItemDescription() As String
    Private RecNo() As String
    Private ItemListCount As Integer
    ''' <summary>
    ''' The p-prefixed arrays mirror the three above, with PageListCount as their count.
    ''' </summary>
    Private pItemCode() As String
    Private pItemDescription() As String
    Private pRecNo() As String
    Private PageListCount As Integer
    Private RowNo As Integer
    Private SelRowNo As Integer
    Private PageNo As Integer
    Private RowSelected As Boolean
    Private AddNewFlag As Boolean

    Public Event FormKeyDown As FormKeyDownEventHandler
    Public Event FormDoubleClicked As FormDoubleClickedEventHandler

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The check skips the release when components is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base Dispose still runs if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
