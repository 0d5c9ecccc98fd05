' Stand-in for the Outlook program (a host program that EMail drives by automation); Outlook is
' not rebuilt here. It holds only what EMail calls: Application.CreateItem, MailItem with its
' Attachments, and OlBodyFormat. MailItem.Send delivers the message as a .eml file into the folder
' "outbox" beside the program, through System.Net.Mail's pickup-directory delivery, so that a
' run can see what was sent. The sender is the local user, as Outlook sends from its own account.
Imports System.Collections.Generic
Imports System.IO
Imports System.Net.Mail

Namespace Global.Outlook

    Public Enum OlBodyFormat
        olFormatPlain
        olFormatHTML
    End Enum

    Public Class Application
        ' Any item type asked for gives a mail item: EMail asks only for that one.
        Public Function CreateItem(ByVal itemType As Integer) As MailItem
            Return New MailItem
        End Function
    End Class

    Public Class Attachment
        Public ReadOnly PathName As String

        Friend Sub New(ByVal path As String)
            PathName = path
        End Sub
    End Class

    Public Class Attachments
        Friend ReadOnly Items As New List(Of Attachment)

        Public Function Add(ByVal source As String) As Attachment
            Add = New Attachment(source)
            Items.Add(Add)
        End Function
    End Class

    Public Class MailItem
        Public Property Subject As String
        Public Property [To] As String
        Public Property CC As String
        Public Property Body As String
        Public Property BodyFormat As OlBodyFormat
        Public ReadOnly Property Attachments As New Attachments

        Public Sub Send()
            Dim message As New MailMessage
            message.From = New MailAddress(Environment.UserName & "@" & Environment.MachineName)
            ' Outlook separates recipients with ";", MailAddressCollection with ",".
            message.To.Add([To].Replace(";", ","))
            If CC <> "" Then message.CC.Add(CC.Replace(";", ","))
            message.Subject = Subject
            message.Body = Body
            message.IsBodyHtml = (BodyFormat = OlBodyFormat.olFormatHTML)
            For Each a As Attachment In Attachments.Items
                message.Attachments.Add(New System.Net.Mail.Attachment(a.PathName))
            Next
            Dim outbox As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "outbox")
            Directory.CreateDirectory(outbox)
            Dim client As New SmtpClient
            client.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory
            client.PickupDirectoryLocation = outbox
            client.Send(message)
            message.Dispose()
        End Sub
    End Class
End Namespace
