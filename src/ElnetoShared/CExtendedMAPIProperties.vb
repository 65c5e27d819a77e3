Imports System.Linq
Imports Microsoft.Office.Interop

Namespace Global.ElnetoShared

    Public Class CExtendedMAPIProperties

        ''' <summary>
        ''' Lets the user pick mail folders of the application's session in a dialog that shows the
        ''' prompt and every folder by its path: one folder, which replaces the list, or with multi
        ''' several, the current ones checked at first. OK fills folders with the pick and answers
        ''' whether the list changed; Cancel leaves it and answers False.
        ''' </summary>
        Public Function PickOutlookFolders(ByVal app As Outlook.Application, ByVal multi As Boolean, ByRef folders As Collection, ByVal prompt As String) As Boolean
            Dim all As New List(Of Outlook.MAPIFolder)
            Dim picked As New Collection
            Dim current As List(Of String) = Keys(folders)
            AddFolders(app.Session.Folders, all)

            Using dialog As New Form, label As New Label, ok As New Button, cancel As New Button,
                  list As ListBox = If(multi, New CheckedListBox With {.CheckOnClick = True}, New ListBox)
                dialog.Text = "Outlook Folders"
                dialog.ClientSize = New Size(376, 300)
                dialog.FormBorderStyle = FormBorderStyle.FixedDialog
                label.SetBounds(8, 8, 360, 36)
                label.Text = prompt
                list.SetBounds(8, 48, 360, 210)
                ok.SetBounds(212, 268, 75, 24)
                ok.Text = "OK"
                ok.DialogResult = DialogResult.OK
                cancel.SetBounds(293, 268, 75, 24)
                cancel.Text = "Cancel"
                cancel.DialogResult = DialogResult.Cancel
                dialog.Controls.AddRange(New Control() {label, list, ok, cancel})
                dialog.AcceptButton = ok
                dialog.CancelButton = cancel

                For i As Integer = 0 To all.Count - 1
                    list.Items.Add(all(i).FolderPath)
                    If current.Contains(all(i).StoreID & "|" & all(i).EntryID) Then
                        If multi Then
                            CType(list, CheckedListBox).SetItemChecked(i, True)
                        ElseIf list.SelectedIndex < 0 Then
                            list.SelectedIndex = i
                        End If
                    End If
                Next

                If dialog.ShowDialog() <> DialogResult.OK Then Return False
                For Each i As Integer In If(multi, CType(CType(list, CheckedListBox).CheckedIndices, IEnumerable), list.SelectedIndices)
                    picked.Add(New CFolder With {.Name = all(i).Name, .EntryId = all(i).EntryID, .StoreId = all(i).StoreID})
                Next
            End Using

            If (picked.Count = 0 AndAlso Not multi) OrElse Keys(picked).SequenceEqual(current) Then Return False
            folders = picked
            Return True
        End Function

        Private Shared Sub AddFolders(ByVal folders As Outlook.Folders, ByVal all As List(Of Outlook.MAPIFolder))
            For Each folder As Outlook.MAPIFolder In folders
                all.Add(folder)
                AddFolders(folder.Folders, all)
            Next
        End Sub

        ' Each folder of the list as "StoreId|EntryId", in order.
        Private Shared Function Keys(ByVal folders As Collection) As List(Of String)
            Dim result As New List(Of String)
            If folders Is Nothing Then Return result
            For Each folder As CFolder In folders
                result.Add(folder.StoreId & "|" & folder.EntryId)
            Next
            Return result
        End Function

    End Class

End Namespace
