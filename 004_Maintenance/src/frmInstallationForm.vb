' Declares the state of a Windows form as fields only: a status label and calendar, selection
' values, and several groups of String and Date arrays declared side by side, several of them
' closed by one Integer count.
Imports System.Windows.Forms
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInstallationForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblStatus As Label
    ''' <summary>
    ''' WithEvents lets methods attach to this calendar's events through Handles clauses.
    ''' </summary>
    Friend WithEvents MonthCalendar1 As MonthCalendar

#Region "Declarations"
    Dim DateRequest As String

    Dim MainClass As Class1
    Private clLicense As ClassLicense  '(class used for Licensing the software)

    ''' <summary>
    ''' An array declared with empty parentheses stays Nothing until ReDim sizes it, while
    ''' CustListCount starts at 0.
    ''' </summary>
    Private Customer() As String
    Private CustListCount As Integer

    Private FormNo() As String
    Private ProjectName() As String
    Private CustomerName() As String
    Private QuoteNo() As String
    Private InvNo() As String
    Private DONo() As String
    Private TypeOfWarranty() As String
    ''' <summary>
    ''' Date elements are value types, so an unassigned slot reads as Date.MinValue, not Nothing.
    ''' </summary>
    Private FromDate() As Date
    Private ToDate() As Date
    Private WarrantyAmount() As String
    Private ProjectAmount() As String
    Private InsDate() As Date
    Private SiteName() As String
    Private Contact() As String
    Private Mobile() As String
    Private Tel() As String
    Private Fax() As String
    Private Email() As String
    Private Web() As String
    Private Notes() As String
    Private FormListCount As Integer
    Private wFormNo() As String
    Private SelCustomer As String
    ''' <summary>
    ''' These Friend and Public selection fields can be set from outside the form, unlike the
    ''' Private arrays.
    ''' </summary>
    Friend SelProject As String
    Public SelFormNo As Integer
    Public SelSystem As String

    Private RowNo As Integer
    Private CurNo As Integer
    Private PageNo As Integer

    Private SysName() As String
    Private SysFormNo() As String
    Private SysListCount As Integer

    Private ProjSlNo() As String
    Private ProjItemCode() As String
    Private ProjItemDes() As String
    Private ProjQty() As String
    Private ProjSystem() As String
    Private ProjFormNo() As String
    Private ProjItemListCount As Integer

    Public FormDataChanged As Boolean
    Public PageDataChanged As Boolean

    Private aSlNo() As String
    Private aItemCode() As String
    Private aItemDes() As String
    Private aQty() As String
    Private aSystem() As String
    Private aFormNo() As String
    Private ArrayListCount As Integer

    ''' <summary>
    ''' Unlike the other groups, this one carries a Boolean array, tSel, and no count field.
    ''' </summary>
    Private tSlNo() As String
    Private tItemCode() As String
    Private tItemDes() As String
    Private tQty() As String
    Private tSystem() As String
    Private tFormNo() As String
    Private tSel() As Boolean

#End Region

End Class
