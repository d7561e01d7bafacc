' Marks the stats XML with a version and, if the file had none, writes the schedule date for the
' given day into a new GAMEDATE element.
Imports System.Xml

Partial Module stuff

    Private Sub UpdateGameFile(ByVal GameCurrentDay As Short)
        Dim xmlRoot As XmlElement
        Dim sGVers As String = "", sGDate As String
        sGDate = ""
        Try
            xmlRoot = xmlStats.SelectSingleNode("/STATSDATA")
            ' A file with no version attribute is treated as "0.0", but is saved as "1.0" first.
            If xmlRoot.HasAttribute("version") Then
                sGVers = xmlRoot.Attributes("version").InnerText.Trim
            Else
                xmlRoot.SetAttribute("version", "1.0")
                sGVers = "0.0"
                SaveStats()
            End If

            ' The day is a 1-based XPath position, so day 3 picks the third TODAY.
            sGDate = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & GameCurrentDay & "]").Attributes("THISDATE").InnerText.Trim
            Select Case sGVers
                Case "0.0"
                    xmlRoot.AppendChild(xmlStats.CreateElement("GAMEDATE"))
                    xmlRoot.LastChild.InnerText = sGDate
                    SaveStats()

                    ' GAMEDATE is selected again to add a "num" attribute holding the day.
                    xmlRoot = xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE")
                    xmlRoot.InnerText = sGDate
                    xmlRoot.SetAttribute("num", GameCurrentDay.ToString)
                    SaveStats()

                ' Files already at "1.0" or "1.1" get no changes.
                Case "1.0"

                Case "1.1"

            End Select

        Catch ex As Exception
            ' Any failure in the steps above, including a missing node, ends up here.
            MsgBox("Unable to update game stat file to v" & sGVers)
        End Try
    End Sub

End Module
