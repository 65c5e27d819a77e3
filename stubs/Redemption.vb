' Stand-in for the address-book library the settings page creates as "SSOutlook.SSMAPIUtils",
' which can't be had here. Its address book is a plain dialog where the user types the recipients,
' "Name <address>" or a bare address, separated by ";".
Imports System.Runtime.InteropServices

Namespace Global.Redemption

    <ProgId("SSOutlook.SSMAPIUtils")>
    Public Class MAPIUtils

        ''' <summary>
        ''' Shows the address book under the given window title, with toLabel before the entry
        ''' field. OK gives the recipients in entry order, Cancel gives Nothing. The other
        ''' arguments are taken and not used.
        ''' </summary>
        Public Function AddressBook(Optional ByVal recipients As Object = Nothing, Optional ByVal title As String = "",
                                    Optional ByVal oneAddress As Object = Nothing, Optional ByVal forceResolution As Object = Nothing,
                                    Optional ByVal recipLists As Integer = 1, Optional ByVal toLabel As String = "",
                                    Optional ByVal ccLabel As Object = Nothing, Optional ByVal bccLabel As Object = Nothing,
                                    Optional ByVal parentWindow As Object = Nothing) As SafeRecipients
            Using dialog As New Form, entry As New TextBox, label As New Label, ok As New Button, cancel As New Button
                dialog.Text = title
                dialog.ClientSize = New Size(360, 80)
                dialog.FormBorderStyle = FormBorderStyle.FixedDialog
                label.SetBounds(8, 12, 40, 20)
                label.Text = toLabel
                entry.SetBounds(52, 10, 300, 20)
                ok.SetBounds(196, 44, 75, 24)
                ok.Text = "OK"
                ok.DialogResult = DialogResult.OK
                cancel.SetBounds(277, 44, 75, 24)
                cancel.Text = "Cancel"
                cancel.DialogResult = DialogResult.Cancel
                dialog.Controls.AddRange(New Control() {label, entry, ok, cancel})
                dialog.AcceptButton = ok
                dialog.CancelButton = cancel
                If dialog.ShowDialog() <> DialogResult.OK Then Return Nothing
                Return New SafeRecipients(entry.Text)
            End Using
        End Function

        Public Sub Cleanup()
        End Sub
    End Class

    Public Class SafeRecipients
        Private ReadOnly m_recipients As New List(Of SafeRecipient)

        Friend Sub New(ByVal entries As String)
            For Each part As String In entries.Split(";"c)
                Dim text As String = part.Trim()
                Dim open As Integer = text.LastIndexOf("<"c)
                If text = "" Then Continue For
                If open >= 0 AndAlso text.EndsWith(">") Then
                    m_recipients.Add(New SafeRecipient(text.Substring(0, open).Trim(), text.Substring(open + 1, text.Length - open - 2).Trim()))
                Else
                    m_recipients.Add(New SafeRecipient("", text))
                End If
            Next
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_recipients.Count
            End Get
        End Property

        ''' <summary>The recipient at index, counted from 1.</summary>
        Public ReadOnly Property Item(ByVal index As Integer) As SafeRecipient
            Get
                Return m_recipients(index - 1)
            End Get
        End Property
    End Class

    Public Class SafeRecipient
        Public ReadOnly Property Name As String
        Public ReadOnly Property Address As String

        Friend Sub New(ByVal name As String, ByVal address As String)
            Me.Name = name
            Me.Address = address
        End Sub
    End Class

End Namespace
