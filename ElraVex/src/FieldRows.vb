''' <summary>
''' Lays out the one-column entry forms (GarageSold, GarageEdit, Schedule, AddCreditor): each control
''' in a row of its own, 28 pixels below the last, with its caption on the left.
''' </summary>
Module FieldRows
    Sub AddFieldRows(ByVal form As Form, ByVal values() As Control, ByVal captions() As String, ByVal top As Integer)
        For n As Integer = 0 To values.Length - 1
            Dim caption As New Label
            caption.Location = New Point(16, top + 28 * n)
            caption.Size = New Size(112, 20)
            caption.Text = captions(n)
            values(n).Location = New Point(136, top + 28 * n)
            values(n).Size = New Size(256, 20)
            form.Controls.Add(caption)
            form.Controls.Add(values(n))
        Next
    End Sub
End Module
