' Builds an HTML report mail about the connected device and its software, firmware and hardware
' versions, attaches the given files, and sends it over SMTP to the same account that sends it.
' Send adds cable and chip details, while SendAdapterINFO adds the adapter wattage to the subject
' instead. Both methods first rebuild the shared Mail_Str version block, then build the message,
' and report the outcome through MainForm.Msg_Box. Afterwards both run the same cleanup, which
' disposes the mail and deletes the file named in Mail_AttrPath.
Imports System.Net.Mail
Imports System.Text

Public Class MailObject
    ''' <summary>
    ''' The same address is the sender, the only recipient and the SMTP login name.
    ''' </summary>
    Const account As String = "reports@mail.example"
    ''' <summary>
    ''' Both values are read from the application settings when a MailObject is constructed, so a
    ''' later change to the settings does not reach an instance that already exists.
    ''' </summary>
    ReadOnly password As String = My.Settings.SmtpPassword
    ReadOnly smtp As String = My.Settings.SmtpHost

    Dim C_INFO As CABLE_INFO_OBJ
    ''' <summary>
    ''' Each attachment loop overwrites this, so after sending it names the last attached file,
    ''' which is the one the cleanup block deletes.
    ''' </summary>
    Dim Mail_AttrPath As String
    ''' <summary>
    ''' Shared by both send methods and rebuilt from scratch at the start of each call.
    ''' </summary>
    Dim Mail_Str As String
    Dim TimeoutTick As Byte = 0


    Public Sub Send(ByVal str As String, ByVal path As List(Of String), ByVal info As CABLE_INFO_OBJ, ByVal M_Ver As Firmware_Version, ByVal S_Ver As Firmware_Version, ByVal HD_VER As UInt32)

        ' This is plain assignment rather than appending, so text from a previous call is
        ' discarded.
        Mail_Str = "<div>==========Version==========</div>"

        ' The month and day are zero-padded to two digits and the year is left as is, so month 3,
        ' day 5 and B = 7 produce "/03/05[7]" after the year.
        Mail_Str = Mail_Str & "<div>Software：" & S_Ver.tDate.Year & "/" &
            S_Ver.tDate.Month.ToString.PadLeft(2, "0") & "/" &
            S_Ver.tDate.Day.ToString.PadLeft(2, "0") &
            String.Format("[{0:0}]", S_Ver.B) &
            "</div>"

        Mail_Str = Mail_Str & "<div>Firmware：" & M_Ver.tDate.Year & "/" &
            M_Ver.tDate.Month.ToString.PadLeft(2, "0") & "/" &
            M_Ver.tDate.Day.ToString.PadLeft(2, "0") &
            String.Format("[{0:0}]", M_Ver.B) &
            "</div>"

        ' Printed as a plain decimal number, not split into date parts.
        Mail_Str = Mail_Str & "<div>HD_Ver：" & HD_VER.ToString & "</div>"

        Mail_Str = Mail_Str & "<div>==========USER MESSAGE==========</div>"
        Mail_Str = Mail_Str & "<div>" & str & "</div>"
        Mail_Str = Mail_Str & "<div>================================</div>"


        ' Kept in a field because the subject and body below read the cable details from it.
        C_INFO = info

        TimeoutTick = 0
        Dim isp As String = ""
        Dim ip As String = "NONE"
        Dim MachineType As String = ""
        Dim Mail As MailMessage
        Dim SMTP_Client As SmtpClient
        Dim attachment As Attachment

        Try
            ' Only these three device kinds get a subject prefix; any other ConnectDevice value
            ' leaves MachineType empty.
            Select Case MainForm.SW_ConnectDeviece

                Case ConnectDevice.MF001
                    MachineType = "MF001："

                Case ConnectDevice.MF003
                    MachineType = "MF003_Previous："

                Case ConnectDevice.MF003_V5_For_MF001
                    MachineType = "MF003_V5："

            End Select

            Mail = New MailMessage()
            Mail.From = New MailAddress(account, "GalreRo_S")
            Mail.To.Add(account)
            Mail.SubjectEncoding = Encoding.UTF8
            ' The subject packs the prefix, isp, the cable score and the ID type into bracketed
            ' fields, so a score of 85 appears as "[85]".
            Mail.Subject = String.Format("{0}[{1}][{2}][{3}]", MachineType, isp, C_INFO.obj.Score, C_INFO.ID_Type)
            Mail.IsBodyHtml = True
            Mail.BodyEncoding = Encoding.UTF8

            Mail.Body = "<div>===========IP ADDRESS===========</div>"
            Mail.Body = Mail.Body & "<div>" & isp & "</div>"
            Mail.Body = Mail.Body & "<div>================================</div>"

            Dim tmpVID, tmpPID, tmpREV, tmpAV As String
            ' Convert.ToString with base 16 gives lowercase hex, and the padding only widens short
            ' values, so 10 becomes "0a" while wider values keep all their digits.
            tmpVID = Convert.ToString(C_INFO.obj.VID, 16).PadLeft(2, "0")
            tmpPID = Convert.ToString(C_INFO.obj.PID, 16).PadLeft(2, "0")
            tmpREV = Convert.ToString(C_INFO.obj.REV, 16).PadLeft(2, "0")
            tmpAV = Convert.ToString(C_INFO.obj.AV, 16).PadLeft(2, "0")

            Mail.Body = Mail.Body & "<div><b>CHIP</b>：" & C_INFO.ID & "</div>"
            Mail.Body = Mail.Body & "<div><b>VID</b>：" & tmpVID & "  "
            Mail.Body = Mail.Body & "<b>PID</b>：" & tmpPID & "  "
            Mail.Body = Mail.Body & "<b>REV</b>：" & tmpREV & "  "
            Mail.Body = Mail.Body & "<b>AV</b>：" & tmpAV & "</div>"
            Mail.Body = Mail.Body & "<div><b>ID-SN</b>：" & C_INFO.SN & "</div>"
            Mail.Body = Mail.Body & "<div><b>ASN</b>：" & C_INFO.ASN & "</div>"
            Mail.Body = Mail.Body & "<div><b>MSN</b>：" & C_INFO.MSN & "</div>"
            Mail.Body = Mail.Body & "<div><b>SCORE</b>：" & C_INFO.obj.Score & "</div>"
            ' The version and user-message block goes after the chip details.
            Mail.Body = Mail.Body & Mail_Str
            ' Each path becomes one attachment, and the Attachment constructor opens the file, so
            ' a missing file throws into the Catch below and no mail is sent.
            For Each item In path
                Mail_AttrPath = item
                attachment = New Attachment(Mail_AttrPath)
                Mail.Attachments.Add(attachment)
            Next

            SMTP_Client = New SmtpClient
            SMTP_Client.Credentials = New System.Net.NetworkCredential(account, password)
            SMTP_Client.Port = 25
            SMTP_Client.Host = smtp
            ' With EnableSsl set, SmtpClient upgrades the port-25 connection with STARTTLS before
            ' it logs in.
            SMTP_Client.EnableSsl = True

            ' This is synchronous, so the calling thread waits until the server accepts the
            ' message or an exception is raised.
            SMTP_Client.Send(Mail)
            MainForm.Msg_Box("发布成功")
        Catch ex As Exception
            Debug.Print(ex.ToString)
            MainForm.Msg_Box("发布失败")
        End Try

        ' Runs after both success and failure. Disposing the message releases the file handles its
        ' attachments hold, which must happen before File.Delete can remove the file; disposing the
        ' client closes its connection. Errors here are ignored.
        Try
            ' With an empty path list, attachment is still Nothing, so this line throws and the
            ' remaining cleanup steps in this block are skipped.
            attachment.Dispose()
            Mail.Dispose()
            System.IO.File.Delete(Mail_AttrPath)
            SMTP_Client?.Dispose()
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Follows the same flow as Send, but takes the attachments as an array and puts no cable or
    ''' chip section in the body.
    ''' </summary>
    Public Sub SendAdapterINFO(ByVal str As String, ByVal AD_Watt As String, ByVal path() As String, ByVal M_Ver As Firmware_Version, ByVal S_Ver As Firmware_Version, ByVal HD_VER As UInt32)

        Mail_Str = "<div>==========Version==========</div>"

        Mail_Str = Mail_Str & "<div>Software：" & S_Ver.tDate.Year & "/" &
            S_Ver.tDate.Month.ToString.PadLeft(2, "0") & "/" &
            S_Ver.tDate.Day.ToString.PadLeft(2, "0") &
            String.Format("[{0:0}]", S_Ver.B) &
            "</div>"

        Mail_Str = Mail_Str & "<div>Firmware：" & M_Ver.tDate.Year & "/" &
            M_Ver.tDate.Month.ToString.PadLeft(2, "0") & "/" &
            M_Ver.tDate.Day.ToString.PadLeft(2, "0") &
            String.Format("[{0:0}]", M_Ver.B) &
            "</div>"

        Mail_Str = Mail_Str & "<div>HD_Ver：" & HD_VER.ToString & "</div>"

        Mail_Str = Mail_Str & "<div>==========USER MESSAGE==========</div>"
        Mail_Str = Mail_Str & "<div>" & str & "</div>"
        Mail_Str = Mail_Str & "<div>================================</div>"

        TimeoutTick = 0
        Dim isp As String = ""
        Dim ip As String = "NONE"
        Dim SMTP_Client As New SmtpClient
        Dim attachment As Attachment
        Dim Mail As New Net.Mail.MailMessage
        Dim MachineType As String = ""

        Try
            Select Case MainForm.SW_ConnectDeviece

                Case ConnectDevice.MF001
                    MachineType = "MF001："

                Case ConnectDevice.MF003
                    MachineType = "MF003_Previous："

                Case ConnectDevice.MF003_V5_For_MF001
                    MachineType = "MF003_V5："

            End Select

            Mail = New MailMessage()
            Mail.From = New MailAddress(account, "GalreRo_S")
            Mail.To.Add(account)
            Mail.SubjectEncoding = Encoding.UTF8
            ' The wattage text is followed by "W", so AD_Watt "65" shows as "[65W]".
            Mail.Subject = String.Format("{0}[{1}][{2}W]：", MachineType, isp, AD_Watt)
            Mail.IsBodyHtml = True
            Mail.BodyEncoding = Encoding.UTF8

            Mail.Body = "<div>===========IP ADDRESS===========</div>"
            Mail.Body = Mail.Body & "<div>" & isp & "</div>"
            ' The body goes straight from the IP block to the shared version and message block.
            Mail.Body = Mail.Body & Mail_Str


            For cnt = 0 To path.Length - 1
                Mail_AttrPath = path(cnt)
                attachment = New Attachment(Mail_AttrPath)
                Mail.Attachments.Add(attachment)
            Next

            SMTP_Client = New SmtpClient
            SMTP_Client.Credentials = New System.Net.NetworkCredential(account, password)
            SMTP_Client.Port = 25
            SMTP_Client.Host = smtp
            SMTP_Client.EnableSsl = True

            SMTP_Client.Send(Mail)
            MainForm.Msg_Box("发布成功")
        Catch ex As Exception
            ' Unlike Send, this method does not print the exception.
            MainForm.Msg_Box("发布失败")
        End Try

        ' Runs the same cleanup as Send, and attachment must be set here too for the later steps
        ' to run.
        Try
            attachment.Dispose()
            Mail.Dispose()
            System.IO.File.Delete(Mail_AttrPath)
            SMTP_Client?.Dispose()
        Catch ex As Exception

        End Try

    End Sub

End Class
