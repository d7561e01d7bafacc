' Shows one help topic at a time from the shared xmlHelp document: ShowHelp finds the TOPIC whose
' num attribute equals the shared HelpTopic value and fills the label, number, text and picture
' from it. The navigation buttons change HelpTopic and then call ShowHelp. OrigHelpTopic keeps the
' topic the form opened with, and stepping back never goes below it. When the registration ID code
' matches a fixed value, the form also shows controls to reload the help file and to append new
' topic records.
Imports System.Xml

Public Class frmHelp
    Dim OrigHelpTopic As Integer
    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Captured before ShowHelp so that Prev and PrevJump have a lower bound.
        OrigHelpTopic = HelpTopic
        ShowHelp()
        Dim C As String
        C = xmlUser.SelectSingleNode("/USER/REGISTRATION/IDCode").InnerText.Trim
        If C = "MASTER10" Then
            btnReload.Visible = True
            btnNew.Visible = True
            txtLabel.Enabled = True
            txtNumber.Visible = True
            txtNumber.Enabled = True
        End If
    End Sub

    Private Sub btnHelpClose_Click_1(sender As Object, e As EventArgs) Handles btnHelpClose.Click
        Close()
    End Sub

    Private Sub btnHelpNext_Click(sender As Object, e As EventArgs) Handles btnHelpNext.Click
        HelpTopic += 1
        ShowHelp()
        ' ShowHelp leaves txtNumber unchanged when no topic has the new number, so a mismatch
        ' undoes the step; for example, showing 7 with no topic 8, Next tries 8 and drops back to
        ' 7.
        If txtNumber.Text <> HelpTopic.ToString Then HelpTopic -= 1
    End Sub

    Private Sub btnHelpPrev_Click(sender As Object, e As EventArgs) Handles btnHelpPrev.Click
        HelpTopic -= 1
        ' Clamps backward navigation; for example, with OrigHelpTopic 5, Prev from 5 stays on 5.
        If HelpTopic < OrigHelpTopic Then HelpTopic = OrigHelpTopic
        ShowHelp()
    End Sub

    Private Sub btnHelpPrevJump_Click(sender As Object, e As EventArgs) Handles btnHelpPrevJump.Click
        HelpTopic = OrigHelpTopic
        ShowHelp()
    End Sub

    Private Sub btnReload_Click(sender As Object, e As EventArgs) Handles btnReload.Click
        ' X counts attempts and is set to -1 on success; the eleventh failure reports the error
        ' and exits without refreshing.
        Dim X As Short
        Do
            X += 1
            Try
                xmlHelp.Load(HelpFile)
                X = -1
            Catch ex As Exception
                If X > 10 Then
                    MsgBox("Unable to load help file.")
                    MsgBox(ex.Message)
                    Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
            End Try
        Loop Until X > 10 Or X = -1
        ShowHelp()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Dim X As Integer
        If Not Integer.TryParse(InputBox("Enter New Help File Record Number", "Record Number"), X) Then Exit Sub

        Dim XMLNode As XmlElement
        Dim XMLNodeTmp As XmlElement

        'insert record
        XMLNode = xmlHelp.SelectSingleNode("/HELPDATA")
        XMLNodeTmp = xmlHelp.CreateElement("TOPIC")
        XMLNodeTmp.SetAttribute("frm", Name.Trim)
        XMLNodeTmp.SetAttribute("num", X.ToString)
        XMLNodeTmp.SetAttribute("ctrl", "")
        XMLNodeTmp.SetAttribute("x", "")
        XMLNodeTmp.SetAttribute("y", "")
        XMLNodeTmp.SetAttribute("pic", "")
        XMLNodeTmp.SetAttribute("lbl", "")
        XMLNodeTmp.InnerText = ""
        XMLNode.AppendChild(XMLNodeTmp)
        Dim XMLNodes As XmlNode

        XMLNodes = xmlHelp.SelectSingleNode("/HELPDATA")
        ' The child count after appending serves as the 1-based XPath position of the new TOPIC,
        ' which holds only while every child of HELPDATA is a TOPIC.
        Dim topicIdx As Short = XMLNodes.ChildNodes.Count

        xmlHelp.Save(HelpFile)

        'insert note
        XMLNode = xmlHelp.SelectSingleNode("/HELPDATA/TOPIC[" & topicIdx & "]")
        XMLNodeTmp = xmlHelp.CreateElement("NOTE")
        XMLNodeTmp.InnerText = ""
        XMLNode.AppendChild(XMLNodeTmp)
        xmlHelp.Save(HelpFile)

        'show new topic
        HelpTopic = X
        ShowHelp()

    End Sub

    Sub ShowHelp()

        Dim Y, PageIdx As Short
        Dim xNode As Xml.XmlElement
        Dim HelpTxt = ""
        Dim TopicIdx As Short
        Dim picFile As String
        picFile = Application.StartupPath & "\Pics\Help\"
        Do
            ' XPath positions are 1-based, so the scan starts at TOPIC[1].
            Y += 1
            Try
                PageIdx = Val(xmlHelp.SelectSingleNode("/HELPDATA/TOPIC[" & Y & "]").Attributes("num").InnerText.Trim)
                If PageIdx = HelpTopic Then
                    TopicIdx = Y
                    xNode = xmlHelp.SelectSingleNode("/HELPDATA/TOPIC[" & Y & "]")
                    Exit Do
                End If
            Catch ex As Exception
                ' Past the last TOPIC the lookup returns Nothing and the attribute access throws,
                ' so an unmatched topic leaves the display as it was.
                Exit Sub
            End Try
        Loop

        txtLabel.Text = xNode.GetAttribute("lbl").Trim
        txtNumber.Text = HelpTopic
        txtHelp.Text = xmlHelp.SelectSingleNode("/HELPDATA/TOPIC[" & TopicIdx & "]/NOTE").InnerText.Trim

        picFile &= xNode.Attributes("pic").InnerText.Trim

        Dim oldImage As Image = picHelp.Image
        If IO.File.Exists(picFile) Then
            picHelp.Image = Image.FromFile(picFile)
        Else
            picHelp.Image = Nothing
        End If
        ' The previous image is disposed only after it has been replaced, so the PictureBox never
        ' shows a disposed image, and the file locked by Image.FromFile is released.
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

End Class
