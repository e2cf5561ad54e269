Imports System.Data.OleDb

''' <summary>
''' Names an invoice as a template: the TEMPLATENAME of the sale (or transfer-out) invoice.
''' </summary>
Module asMdlTemplateMaster

    ''' <summary>
    ''' Asks for the template name of the invoice and stores it through the open connection; an
    ''' empty name removes the template. Returns the stored name, or currentName when the dialog is
    ''' cancelled.
    ''' </summary>
    Public Function asShowTemplateDialog(ByVal owner As IWin32Window, ByVal invNo As String, ByVal invType As String, ByVal currentName As String, ByVal openConnection As OleDbConnection) As String
        Dim templateName As String
        Using dialog As New Form() With {.Name = "frmTemplateName", .Text = "Template Of Inv No: " & invNo, .FormBorderStyle = FormBorderStyle.FixedDialog,
                                         .StartPosition = FormStartPosition.CenterParent, .MinimizeBox = False, .MaximizeBox = False, .ClientSize = New Size(330, 95)}
            Dim label As New Label() With {.Text = "Template Name", .Location = New Point(12, 15), .AutoSize = True}
            Dim txtTemplateName As New TextBox() With {.Name = "txtTemplateName", .Text = Convert.ToString(currentName), .Location = New Point(110, 12), .Width = 205, .MaxLength = 50}
            Dim btnOK As New Button() With {.Name = "btnOK", .Text = "&Save", .DialogResult = DialogResult.OK, .Location = New Point(159, 55)}
            Dim btnCancel As New Button() With {.Name = "btnCancel", .Text = "&Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(240, 55)}
            dialog.Controls.AddRange(New Control() {label, txtTemplateName, btnOK, btnCancel})
            dialog.AcceptButton = btnOK
            dialog.CancelButton = btnCancel
            If dialog.ShowDialog(owner) <> DialogResult.OK Then Return Convert.ToString(currentName)
            templateName = txtTemplateName.Text.Trim()
        End Using
        Using command As New OleDbCommand("UPDATE [" & If(String.Equals(invType, "TOUT", StringComparison.OrdinalIgnoreCase), "transferout", "sale") & "] SET TEMPLATENAME=? WHERE INVNO=?", openConnection)
            command.Parameters.AddWithValue("@templatename", If(templateName = "", CObj(DBNull.Value), templateName))
            command.Parameters.AddWithValue("@invno", invNo)
            command.ExecuteNonQuery()
        End Using
        Return templateName
    End Function

End Module
