' Mirrors a 17-row item grid against four parallel arrays: pSlNo, pItemCode, pItemDes and pQty.
' DisplayPage copies a run of up to 17 array entries into the row buttons and text boxes. Each
' KeyUp handler writes what was typed back into the array slot at PageNo + RowNo. Item picking,
' row insertion and row deletion are handed to PickItems, InsertRow and DelRow, and those row
' commands use the same PageNo + RowNo index. The form also restyles the Service button on hover
' and runs a license check once it is shown; string comparisons here are case-insensitive under
' Option Compare Text.
Option Compare Text
Imports ADODB
Imports System

Partial Public Class frmInstallationForm
    Inherits Form

#Region "To display the first selected page"
    ''' <summary>
    ''' Fills the grid from array index CurPos onward. Grid row n shows index CurPos + n - 1, so one
    ''' call covers at most the 17 indexes CurPos through CurPos + 16. For example, DisplayPage(17)
    ''' shows indexes 17 to 33 in rows 1 to 17.
    ''' </summary>
    Private Sub DisplayPage(ByVal CurPos As Integer)
        ' Runs before any row is filled, so any row that an early exit below skips shows whatever
        ' ClearPage left in it.
        Call ClearPage()
        ' The button shows the raw array index, converted implicitly from Integer to text. The
        ' serial number written by the KeyUp handlers is that index plus one, so index 0 shows
        ' button "0" beside serial 1.
        Button1.Text = CurPos
        ' Row 1 reads CurPos before any bound check, so callers must pass an index the arrays
        ' actually hold.
        txtSlNo1.Text = pSlNo(CurPos)
        txtIC1.Text = pItemCode(CurPos)
        txtID1.Text = pItemDes(CurPos)
        txtQty1.Text = pQty(CurPos)

        'Display the next items of the page if there are records

        CurPos += 1
        ' Each later row advances first and then checks, so the first index past 499 ends the
        ' call. With CurPos = 490, rows 1 to 10 get indexes 490 to 499, the next step reaches 500
        ' and exits, and rows 11 to 17 keep their ClearPage state.
        If CurPos > 499 Then Exit Sub
        ' The same increment, check and fill pattern repeats for rows 3 to 17, each one index
        ' further on.
        Button2.Text = CurPos
        txtSlNo2.Text = pSlNo(CurPos)
        txtIC2.Text = pItemCode(CurPos)
        txtID2.Text = pItemDes(CurPos)
        txtQty2.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        Button3.Text = CurPos
        txtSlNo3.Text = pSlNo(CurPos)
        txtIC3.Text = pItemCode(CurPos)
        txtID3.Text = pItemDes(CurPos)
        txtQty3.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        Button4.Text = CurPos
        txtSlNo4.Text = pSlNo(CurPos)
        txtIC4.Text = pItemCode(CurPos)
        txtID4.Text = pItemDes(CurPos)
        txtQty4.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        Button5.Text = CurPos
        txtSlNo5.Text = pSlNo(CurPos)
        txtIC5.Text = pItemCode(CurPos)
        txtID5.Text = pItemDes(CurPos)
        txtQty5.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        Button6.Text = CurPos
        txtSlNo6.Text = pSlNo(CurPos)
        txtIC6.Text = pItemCode(CurPos)
        txtID6.Text = pItemDes(CurPos)
        txtQty6.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        Button7.Text = CurPos
        txtSlNo7.Text = pSlNo(CurPos)
        txtIC7.Text = pItemCode(CurPos)
        txtID7.Text = pItemDes(CurPos)
        txtQty7.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        Button8.Text = CurPos
        txtSlNo8.Text = pSlNo(CurPos)
        txtIC8.Text = pItemCode(CurPos)
        txtID8.Text = pItemDes(CurPos)
        txtQty8.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        Button9.Text = CurPos
        txtSlNo9.Text = pSlNo(CurPos)
        txtIC9.Text = pItemCode(CurPos)
        txtID9.Text = pItemDes(CurPos)
        txtQty9.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        Button10.Text = CurPos
        txtSlNo10.Text = pSlNo(CurPos)
        txtIC10.Text = pItemCode(CurPos)
        txtID10.Text = pItemDes(CurPos)
        txtQty10.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        Button11.Text = CurPos
        txtSlNo11.Text = pSlNo(CurPos)
        txtIC11.Text = pItemCode(CurPos)
        txtID11.Text = pItemDes(CurPos)
        txtQty11.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        Button12.Text = CurPos
        txtSlNo12.Text = pSlNo(CurPos)
        txtIC12.Text = pItemCode(CurPos)
        txtID12.Text = pItemDes(CurPos)
        txtQty12.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        Button13.Text = CurPos
        txtSlNo13.Text = pSlNo(CurPos)
        txtIC13.Text = pItemCode(CurPos)
        txtID13.Text = pItemDes(CurPos)
        txtQty13.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        Button14.Text = CurPos
        txtSlNo14.Text = pSlNo(CurPos)
        txtIC14.Text = pItemCode(CurPos)
        txtID14.Text = pItemDes(CurPos)
        txtQty14.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        Button15.Text = CurPos
        txtSlNo15.Text = pSlNo(CurPos)
        txtIC15.Text = pItemCode(CurPos)
        txtID15.Text = pItemDes(CurPos)
        txtQty15.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        Button16.Text = CurPos
        txtSlNo16.Text = pSlNo(CurPos)
        txtIC16.Text = pItemCode(CurPos)
        txtID16.Text = pItemDes(CurPos)
        txtQty16.Text = pQty(CurPos)

        CurPos += 1
        If CurPos > 499 Then Exit Sub
        ' Last row of the grid: CurPos is never advanced past this point, so the parameter's final
        ' value is not reported back to the caller.
        Button17.Text = CurPos
        txtSlNo17.Text = pSlNo(CurPos)
        txtIC17.Text = pItemCode(CurPos)
        txtID17.Text = pItemDes(CurPos)
        txtQty17.Text = pQty(CurPos)

    End Sub
#End Region

#Region "Update the pItemNo,pItemDes under key-down"

    ''' <summary>
    ''' Every code, description and quantity box handler follows this pattern. The slot is chosen by
    ''' PageNo + RowNo, never by which row the box sits in. RowNo must therefore already name this
    ''' box's row when the key is released, or the text lands in another item's slot.
    ''' </summary>
    Private Sub txtIC1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC1.KeyUp
        'To store in the array under keyup
        CurNo = PageNo + RowNo
        ' The copy happens on every key release, including arrow and Tab keys, so the array always
        ' holds the box's current text. An emptied box stores empty text.
        pItemCode(CurNo) = txtIC1.Text
        ' Empty text leaves pSlNo as it was, so clearing a box does not remove a serial number
        ' assigned earlier.
        If txtIC1.Text <> "" Then
            ' The serial number is the slot index plus one. With PageNo + RowNo = 19, pSlNo(19)
            ' becomes 20, matching button "19" in DisplayPage.
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the code box, but it writes the description array; typing in any of the three
    ''' columns gives the slot a serial number.
    ''' </summary>
    Private Sub txtID1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID1.KeyUp
        'To store in the array under keyup
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID1.Text
        If txtID1.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    ''' <summary>
    ''' The quantity is stored as the box's raw text, so any conversion depends on the declared type
    ''' of pQty; no numeric check happens here.
    ''' </summary>
    Private Sub txtQty1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty1.KeyUp
        'To store in the array under keyup
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty1.Text
        If txtQty1.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    ''' <summary>
    ''' Row 2's handler uses the same PageNo + RowNo slot as row 1 rather than an index tied to row
    ''' 2.
    ''' </summary>
    Private Sub txtIC2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC2.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC2.Text
        If txtIC2.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtIC3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC3.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC3.Text
        If txtIC3.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtIC4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC4.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC4.Text
        If txtIC4.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtIC5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC5.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC5.Text
        If txtIC5.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtIC6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC6.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC6.Text
        If txtIC6.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtIC7_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC7.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC7.Text
        If txtIC7.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtIC8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC8.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC8.Text
        If txtIC8.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtIC9_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC9.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC9.Text
        If txtIC9.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    ''' <summary>
    ''' As in every row, CurNo is overwritten on each key release, so other code reading CurNo sees
    ''' the slot of the latest edit.
    ''' </summary>
    Private Sub txtIC10_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC10.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC10.Text
        If txtIC10.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtIC11_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC11.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC11.Text
        If txtIC11.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtIC12_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC12.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC12.Text
        If txtIC12.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtIC13_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC13.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC13.Text
        If txtIC13.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtIC14_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC14.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC14.Text
        If txtIC14.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtIC15_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC15.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC15.Text
        If txtIC15.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub


    Private Sub txtIC16_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC16.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC16.Text
        If txtIC16.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    ''' <summary>
    ''' Last code-box handler; rows 2 to 17 differ only in the box they read.
    ''' </summary>
    Private Sub txtIC17_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIC17.KeyUp
        CurNo = PageNo + RowNo
        pItemCode(CurNo) = txtIC17.Text
        If txtIC17.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    ''' <summary>
    ''' The description handlers for rows 2 to 17 repeat the row 1 logic, each reading only its own
    ''' box.
    ''' </summary>
    Private Sub txtID2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID2.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID2.Text
        If txtID2.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID3.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID3.Text
        If txtID3.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID4.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID4.Text
        If txtID4.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID5.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID5.Text
        If txtID5.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID6.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID6.Text
        If txtID6.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID7_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID7.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID7.Text
        If txtID7.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID8.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID8.Text
        If txtID8.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID9_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID9.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID9.Text
        If txtID9.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID10_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID10.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID10.Text
        If txtID10.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID11_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID11.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID11.Text
        If txtID11.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID12_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID12.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID12.Text
        If txtID12.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID13_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID13.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID13.Text
        If txtID13.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID14_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID14.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID14.Text
        If txtID14.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID15_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID15.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID15.Text
        If txtID15.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID16_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID16.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID16.Text
        If txtID16.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtID17_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID17.KeyUp
        CurNo = PageNo + RowNo
        pItemDes(CurNo) = txtID17.Text
        If txtID17.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If
    End Sub

    Private Sub txtQty2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty2.KeyUp
        CurNo = PageNo + RowNo
        ' The assignment runs before the empty check, so a quantity can be blanked in the array
        ' while its serial number stays.
        pQty(CurNo) = txtQty2.Text
        If txtQty2.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub

    Private Sub txtQty3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty3.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty3.Text
        If txtQty3.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub

    Private Sub txtQty4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty4.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty4.Text
        If txtQty4.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub

    Private Sub txtQty5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty5.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty5.Text
        If txtQty5.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub

    Private Sub txtQty6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty6.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty6.Text
        If txtQty6.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub

    Private Sub txtQty7_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty7.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty7.Text
        If txtQty7.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub

    Private Sub txtQty8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty8.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty8.Text
        If txtQty8.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub

    Private Sub txtQty9_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty9.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty9.Text
        If txtQty9.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If


    End Sub

    Private Sub txtQty10_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty10.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty10.Text
        If txtQty10.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub

    Private Sub txtQty11_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty11.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty11.Text
        If txtQty11.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub

    Private Sub txtQty12_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty12.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty12.Text
        If txtQty12.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub

    Private Sub txtQty13_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty13.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty13.Text
        If txtQty13.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub

    Private Sub txtQty14_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty14.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty14.Text
        If txtQty14.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub

    Private Sub txtQty15_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty15.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty15.Text
        If txtQty15.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub


    Private Sub txtQty16_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty16.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty16.Text
        If txtQty16.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub


    ''' <summary>
    ''' Last quantity handler; no handler here writes pSlNo for a slot whose three boxes are all
    ''' left empty.
    ''' </summary>
    Private Sub txtQty17_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty17.KeyUp
        CurNo = PageNo + RowNo
        pQty(CurNo) = txtQty17.Text
        If txtQty17.Text <> "" Then
            pSlNo(CurNo) = CurNo + 1
        End If

    End Sub

#End Region

#Region "User clicked on the item from the 'Items list' "
    ''' <summary>
    ''' Double-clicking the item list runs PickItems and then hides the list.
    ''' </summary>
    Private Sub SelectItems1_FormDoubleClicked() Handles SelectItems1.FormDoubleClicked
        Call PickItems()
        ' The list is hidden only after PickItems returns, so PickItems still runs while the list
        ' is visible.
        SelectItems1.Visible = False
    End Sub

    ''' <summary>
    ''' Unlike the double-click path, Enter runs PickItems but leaves SelectItems1 visible; every
    ''' other key is ignored here.
    ''' </summary>
    Private Sub SelectItems1_FormKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs) Handles SelectItems1.FormKeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                Call PickItems()
        End Select
    End Sub
#End Region

#Region "To Insert the row and delete the row"
    Private Sub InsertRowToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InsertRowToolStripMenuItem.Click
        ' Both row commands act on the item of RowNo, the row last recorded as current, not on
        ' where the mouse is.
        Call InsertRow(PageNo + RowNo)
    End Sub

    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DelRowToolStripMenuItem.Click
        ' DelRow gets the same index that InsertRow would get for the current row.
        Call DelRow(PageNo + RowNo)
    End Sub
#End Region

#Region "For Modules"
    Private Sub UsersToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UsersToolStripMenuItem.Click
        ' This calls Show on frmUsers by name; each click targets that same frmUsers rather than
        ' creating another window.
        frmUsers.Show()
    End Sub

#End Region

#Region "To enter on Service button. Manual Effects"
    ''' <summary>
    ''' Hover styling: black text on tan with a hand cursor while the pointer is over the Service
    ''' button.
    ''' </summary>
    Private Sub btService_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btService.MouseEnter
        With btService
            .ForeColor = Color.Black
            .BackColor = Color.Tan
            .Cursor = Cursors.Hand
        End With
    End Sub

    Private Sub btService_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btService.MouseLeave
        With btService
            .ForeColor = Color.White
            ' Leaving restores white text on the Choco colour, so the button's resting look
            ' depends on what Choco holds.
            .BackColor = Choco
            .Cursor = Cursors.Default
        End With
    End Sub
#End Region

#Region "Check validation for licensing"
    ''' <summary>
    ''' Shown fires after the form is first displayed, so the grid is already on screen when the
    ''' license check runs.
    ''' </summary>
    Private Sub frmInstallationForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' A fresh ClassLicense object is assigned to clLicense before CheckValidation is called on
        ' it.
        clLicense = New ClassLicense
        clLicense.CheckValidation()
    End Sub
#End Region
End Class
