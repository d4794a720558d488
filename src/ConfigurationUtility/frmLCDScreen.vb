' Drives a display attached to the ALDAVO component by turning button clicks, scroll bar moves and
' checkbox changes into short byte sequences, written one byte at a time through
' aldavoObj.WriteByte. Every command opens with the byte 8 followed by a selector byte: the line
' buttons send 3 to 6, the scroll bars send 7 and 8 plus their value, and WriteTextBuffer sends 9,
' the text and a closing 255. The ApplyTo checkboxes form a shared selection, written as 8, 11 and
' one byte per checked box, either alone when a box changes or ahead of each 8, 2 command. The
' form keeps no state beyond its controls.
Option Explicit On
Imports ALDAVO
Namespace ConfigurationUtility
Public Class frmLCDScreen
    ''' <summary>
    ''' Must be assigned by whoever opens the form before the user can click anything, since every
    ''' handler calls it without a null check and would raise NullReferenceException.
    ''' </summary>
    Public aldavoObj As ALDAVOComponent

    Private Sub frmLCDScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    ''' <summary>
    ''' Sends the 8, 3 selector first and then the text, so the text follows the line-1 selection in
    ''' the same byte stream; the Line2 to Line4 handlers differ only in the selector, 4 to 6.
    ''' </summary>
    Private Sub btnSendLine1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendLine1.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(3)
        WriteTextBuffer(TextBoxLine1.Text)
    End Sub


    ''' <summary>
    ''' Shared by every text-sending handler, and it needs no prior selection of its own. An empty
    ''' string still sends 8, 9 and 255, three bytes. "Hi" sends 8, 9, 72, 105, 255.
    ''' </summary>
    Private Sub WriteTextBuffer(ByVal str As String)
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(9)
        ' ASCII encoding turns each character outside the 7-bit range into a question mark (63),
        ' so accented or other non-ASCII text arrives as 63 bytes, one per character.
        Dim buffer() As Byte = System.Text.Encoding.ASCII.GetBytes(str)
        Dim i As Integer
        ' Writes one byte per call rather than a block, so the byte count is exactly the string
        ' length and the order matches the text.
        For i = 0 To buffer.Length - 1 Step 1
            aldavoObj.WriteByte(buffer(i))
        Next i
        ' Written after the last text byte, so 255 closes every text sequence even when the text
        ' is empty.
        aldavoObj.WriteByte(255)
    End Sub

    Private Sub btnSendLine2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendLine2.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(4)
        WriteTextBuffer(TextBoxLine2.Text)
    End Sub

    Private Sub btnSendLine3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendLine3.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(5)
        WriteTextBuffer(TextBoxLine3.Text)
    End Sub

    Private Sub btnSendLine4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendLine4.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(6)
        WriteTextBuffer(TextBoxLine4.Text)
    End Sub

    ''' <summary>
    ''' Fires on every scroll event, including repeated ones while the thumb is dragged, so one drag
    ''' can send many three-byte 8, 7, value sequences.
    ''' </summary>
    Private Sub HScrollBar2_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar2.Scroll
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(7)
        ' CByte raises OverflowException for values outside 0 to 255, so the scroll bar's Minimum
        ' and Maximum have to stay within that range; a value of 128 sends 8, 7, 128.
        aldavoObj.WriteByte(CByte(HScrollBar2.Value))
        ' Updated only after the bytes are written, so if the write throws, the label keeps
        ' showing the previous value.
        Label4.Text = HScrollBar2.Value.ToString
    End Sub

    ''' <summary>
    ''' Same pattern as HScrollBar2_Scroll, but with selector 8, so a value of 40 sends 8, 8, 40 and
    ''' shows "40" in Label5.
    ''' </summary>
    Private Sub HScrollBar3_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar3.Scroll
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(CByte(HScrollBar3.Value))
        Label5.Text = HScrollBar3.Value.ToString
    End Sub

    ''' <summary>
    ''' Sends only 8, 0 with no parameters and no ApplyTo selection.
    ''' </summary>
    Private Sub btnInitializeLcdDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInitializeLcdDisplay.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(0)
    End Sub

    ''' <summary>
    ''' Sends the same 8, 3 pair as btnSendLine1_Click without any text; the other cursor buttons
    ''' send 4, 5 and 6.
    ''' </summary>
    Private Sub btnCursorLine1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCursorLine1.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(3)
    End Sub

    Private Sub btnCursorLine2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCursorLine2.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(4)
    End Sub

    Private Sub btnCursorLine3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCursorLine3.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(5)
    End Sub

    Private Sub btnCursorLine4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCursorLine4.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(6)
    End Sub

    ''' <summary>
    ''' Sends no line selector first, so the text follows whatever selection was last sent, and it
    ''' always takes the text from TextBoxLine1.
    ''' </summary>
    Private Sub btnSendText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendText.Click
        WriteTextBuffer(TextBoxLine1.Text)
    End Sub

    ''' <summary>
    ''' Each ApplyTo button handler sends the selection block followed by 8, 2 and a final byte that
    ''' tells the commands apart: 1 here, then 2, 8, 12, 14, 15, 16, 20, 24 and 28 in the handlers
    ''' below.
    ''' </summary>
    Private Sub btnClearScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearScreen.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(11)
        ' The checks run in the fixed order 1, 2, 3 and each adds one byte, so the selection has
        ' zero to three bytes; with boxes 1 and 3 checked the full send is 8, 11, 0, 2, 8, 2, 1.
        If ApplyTo1.Checked Then
            aldavoObj.WriteByte(0)
        End If
        If ApplyTo2.Checked Then
            aldavoObj.WriteByte(1)
        End If
        If ApplyTo3.Checked Then
            aldavoObj.WriteByte(2)
        End If
        ' The selection is resent before every command, so the device gets the current checkbox
        ' state each time, whether or not a CheckedChanged handler already sent it.
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(2)
        aldavoObj.WriteByte(1)
    End Sub

    ''' <summary>
    ''' Same as btnClearScreen_Click apart from the final byte 2.
    ''' </summary>
    Private Sub btnHomeCursor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHomeCursor.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(11)
        If ApplyTo1.Checked Then
            aldavoObj.WriteByte(0)
        End If
        If ApplyTo2.Checked Then
            aldavoObj.WriteByte(1)
        End If
        If ApplyTo3.Checked Then
            aldavoObj.WriteByte(2)
        End If
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(2)
        aldavoObj.WriteByte(2)
    End Sub

    ''' <summary>
    ''' Final byte 8; the selection block is repeated here verbatim, so any change to it must be
    ''' made in every copy.
    ''' </summary>
    Private Sub btnBlankDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlankDisplay.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(11)
        If ApplyTo1.Checked Then
            aldavoObj.WriteByte(0)
        End If
        If ApplyTo2.Checked Then
            aldavoObj.WriteByte(1)
        End If
        If ApplyTo3.Checked Then
            aldavoObj.WriteByte(2)
        End If
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(2)
        aldavoObj.WriteByte(8)
    End Sub

    ''' <summary>
    ''' Final byte 12.
    ''' </summary>
    Private Sub btnUnblankDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnblankDisplay.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(11)
        If ApplyTo1.Checked Then
            aldavoObj.WriteByte(0)
        End If
        If ApplyTo2.Checked Then
            aldavoObj.WriteByte(1)
        End If
        If ApplyTo3.Checked Then
            aldavoObj.WriteByte(2)
        End If
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(2)
        aldavoObj.WriteByte(12)
    End Sub

    ''' <summary>
    ''' Final byte 14.
    ''' </summary>
    Private Sub btnSetCursorToUnderscore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetCursorToUnderscore.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(11)
        If ApplyTo1.Checked Then
            aldavoObj.WriteByte(0)
        End If
        If ApplyTo2.Checked Then
            aldavoObj.WriteByte(1)
        End If
        If ApplyTo3.Checked Then
            aldavoObj.WriteByte(2)
        End If
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(2)
        aldavoObj.WriteByte(14)
    End Sub

    ''' <summary>
    ''' Final byte 15.
    ''' </summary>
    Private Sub btnSetCursorToBlinkingBlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetCursorToBlinkingBlock.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(11)
        If ApplyTo1.Checked Then
            aldavoObj.WriteByte(0)
        End If
        If ApplyTo2.Checked Then
            aldavoObj.WriteByte(1)
        End If
        If ApplyTo3.Checked Then
            aldavoObj.WriteByte(2)
        End If
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(2)
        aldavoObj.WriteByte(15)
    End Sub

    ''' <summary>
    ''' Final byte 16.
    ''' </summary>
    Private Sub btnMoveCursorToLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveCursorToLeft.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(11)
        If ApplyTo1.Checked Then
            aldavoObj.WriteByte(0)
        End If
        If ApplyTo2.Checked Then
            aldavoObj.WriteByte(1)
        End If
        If ApplyTo3.Checked Then
            aldavoObj.WriteByte(2)
        End If
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(2)
        aldavoObj.WriteByte(16)
    End Sub

    ''' <summary>
    ''' Final byte 20.
    ''' </summary>
    Private Sub btnMoveCursorToRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveCursorToRight.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(11)
        If ApplyTo1.Checked Then
            aldavoObj.WriteByte(0)
        End If
        If ApplyTo2.Checked Then
            aldavoObj.WriteByte(1)
        End If
        If ApplyTo3.Checked Then
            aldavoObj.WriteByte(2)
        End If
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(2)
        aldavoObj.WriteByte(20)
    End Sub

    ''' <summary>
    ''' Final byte 24.
    ''' </summary>
    Private Sub btnScrollDisplayLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScrollDisplayLeft.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(11)
        If ApplyTo1.Checked Then
            aldavoObj.WriteByte(0)
        End If
        If ApplyTo2.Checked Then
            aldavoObj.WriteByte(1)
        End If
        If ApplyTo3.Checked Then
            aldavoObj.WriteByte(2)
        End If
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(2)
        aldavoObj.WriteByte(24)
    End Sub

    ''' <summary>
    ''' Final byte 28.
    ''' </summary>
    Private Sub btnScrollDisplayRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScrollDisplayRight.Click
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(11)
        If ApplyTo1.Checked Then
            aldavoObj.WriteByte(0)
        End If
        If ApplyTo2.Checked Then
            aldavoObj.WriteByte(1)
        End If
        If ApplyTo3.Checked Then
            aldavoObj.WriteByte(2)
        End If
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(2)
        aldavoObj.WriteByte(28)
    End Sub

    ''' <summary>
    ''' Empty handler; typing into the box sends nothing until a send button is clicked.
    ''' </summary>
    Private Sub TextBoxLine4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxLine4.TextChanged

    End Sub

    Private Sub TextBoxLine2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxLine2.TextChanged

    End Sub

    ''' <summary>
    ''' Sends only the selection block, with no 8, 2 command after it; unchecking every box sends
    ''' just 8, 11.
    ''' </summary>
    Private Sub ApplyTo1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyTo1.CheckedChanged
        ' Checked values set while the form is being built raise CheckedChanged before Created is
        ' true, and at that point aldavoObj may not be assigned yet.
        If Not Me.Created Then Exit Sub 'Ignore control changes during initialization
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(11)
        If ApplyTo1.Checked Then
            aldavoObj.WriteByte(0)
        End If
        If ApplyTo2.Checked Then
            aldavoObj.WriteByte(1)
        End If
        If ApplyTo3.Checked Then
            aldavoObj.WriteByte(2)
        End If
    End Sub

    ''' <summary>
    ''' Identical to ApplyTo1_CheckedChanged; the bytes depend on all three boxes, not on which one
    ''' changed.
    ''' </summary>
    Private Sub ApplyTo2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyTo2.CheckedChanged
        If Not Me.Created Then Exit Sub 'Ignore control changes during initialization
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(11)
        If ApplyTo1.Checked Then
            aldavoObj.WriteByte(0)
        End If
        If ApplyTo2.Checked Then
            aldavoObj.WriteByte(1)
        End If
        If ApplyTo3.Checked Then
            aldavoObj.WriteByte(2)
        End If
    End Sub

    ''' <summary>
    ''' Identical to the other two CheckedChanged handlers, so it sends the full current selection
    ''' of all three boxes.
    ''' </summary>
    Private Sub ApplyTo3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyTo3.CheckedChanged
        If Not Me.Created Then Exit Sub 'Ignore control changes during initialization
        aldavoObj.WriteByte(8)
        aldavoObj.WriteByte(11)
        If ApplyTo1.Checked Then
            aldavoObj.WriteByte(0)
        End If
        If ApplyTo2.Checked Then
            aldavoObj.WriteByte(1)
        End If
        If ApplyTo3.Checked Then
            aldavoObj.WriteByte(2)
        End If
    End Sub

End Class
End Namespace
