' Holds the form's constructor, its component disposal, and color settings and fixed-size item
' arrays for the partial class.
Imports System.Media
Imports ADODB
Partial Public Class frmInstallationForm
    Inherits System.Windows.Forms.Form

    Dim Choco As System.Drawing.Color = Color.FromArgb(159, 91, 21)
    Dim SelBackColor As Color = Color.Blue, SelForeColor As Color = Color.White, DefBackColor As Color = Color.White, DefForeColor As Color = Color.Black
    ''' <summary>
    ''' All four are String arrays; a bound of 500 gives 501 slots, indices 0 to 500.
    ''' </summary>
    Dim pSlNo(500), pItemCode(500), pItemDes(500), pQty(500) As String
    Dim pSel(500) As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally, so the base form is disposed even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
