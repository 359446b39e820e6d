''' <summary>
''' Shows two CommandLinkButton controls on a small form, each with a caption and a note, stacked
''' one above the other, then runs the form.
''' </summary>
Module Example
    Sub Main()
        Dim form As New Form With {.Text = "CommandLinkButton", .ClientSize = New Size(228, 116)}
        form.Controls.Add(New HMD10.CommandLinkButton With {.Text = "Save", .Note = "Keeps your changes", .Location = New Point(10, 10)})
        form.Controls.Add(New HMD10.CommandLinkButton With {.Text = "Discard", .Note = "Throws your changes away", .Location = New Point(10, 63)})
        Application.Run(form)
    End Sub
End Module
