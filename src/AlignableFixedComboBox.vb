Public Class AlignableFixedComboBox
    Inherits ComboBox

    Private vItemAlign As HorizontalAlignment
    Public Sub New()
        Me.DrawMode = DrawMode.OwnerDrawFixed
    End Sub
    Public Property ItemAlign() As HorizontalAlignment
        Get
            Return vItemAlign
        End Get
        Set(ByVal Value As HorizontalAlignment)
            If Not [Enum].IsDefined(GetType(HorizontalAlignment), Value) Then
                Err.Raise(450)
            Else
                vItemAlign = Value
            End If
        End Set
    End Property
    Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
        Dim textWidth As Single
        Dim item As Object
        Dim textLayout As SizeF
        Dim textPen As Pen
        Dim itemText As String
        If e.Index > -1 Then
            item = Items(e.Index)
            itemText = item.ToString

            'Create a pen (brush) which matches the forecolor of the text
            textPen = New Pen(Me.ForeColor)
            e.DrawBackground()
            Select Case vItemAlign
                Case HorizontalAlignment.Left
                    textLayout = e.Graphics.MeasureString(itemText, Me.Font)
                    textWidth = textLayout.Width
                    ' Draw the text using our
                    ' font and ForeColor property value:
                    e.Graphics.DrawString(itemText, Me.Font, textPen.Brush, e.Bounds.Left, e.Bounds.Top)
                Case HorizontalAlignment.Center
                    textLayout = e.Graphics.MeasureString(itemText, Me.Font)
                    textWidth = textLayout.Width
                    ' Position our text in the center of the 
                    ' drawing area:
                    e.Graphics.DrawString(itemText, Me.Font, textPen.Brush, e.Bounds.Left + e.Bounds.Width / 2.0F - textWidth / 2.0F, e.Bounds.Top)
                Case HorizontalAlignment.Right
                    textLayout = e.Graphics.MeasureString(itemText & "?", Me.Font)
                    textWidth = textLayout.Width
                    ' Position our text toward the right side
                    ' of the drawing area:
                    e.Graphics.DrawString(itemText, Me.Font, textPen.Brush, e.Bounds.Left + e.Bounds.Width - textWidth, e.Bounds.Top)
            End Select
            textPen.Dispose()
            e.DrawFocusRectangle()
        End If
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim textPen As Pen
        Dim textWidth As Single
        Dim textLayout As SizeF
        textLayout = e.Graphics.MeasureString(Me.Text, Me.Font)
        textWidth = textLayout.Width
        'Create a pen (brush) which matches the forecolor of the text
        textPen = New Pen(Me.ForeColor)
        Select Case vItemAlign
            Case HorizontalAlignment.Left
                e.Graphics.DrawString(Me.Text, Me.Font, textPen.Brush, 0, 0)
            Case HorizontalAlignment.Right
                e.Graphics.DrawString(Me.Text, Me.Font, textPen.Brush, e.ClipRectangle.Width - textWidth, 0)
            Case HorizontalAlignment.Center
                e.Graphics.DrawString(Me.Text, Me.Font, textPen.Brush, e.ClipRectangle.Width / 2.0F - textWidth / 2.0F, 0) ' This will paint the text at the center of the control.
        End Select
        textPen.Dispose()
    End Sub
End Class

Public Structure Attachments
    Dim FileName As String
    Dim RegistryValue As String
End Structure
