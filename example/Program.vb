Module Program

    Sub Main()
        Dim doc As New XmlDocument()
        doc.LoadXml(ApplicantEducationDefinition.GetXMLString())
        For Each column As XmlNode In doc.SelectNodes("//Column")
            Console.WriteLine(column("columnName").InnerText & " " & column("columnDBType").InnerText)
        Next

        ' Keep a record in view state the way a page does, and read it back.
        Dim formatter As New LosFormatter()
        Dim writer As New StringWriter()
        formatter.Serialize(writer, New ApplicantReferenceRecord())
        Console.WriteLine(formatter.Deserialize(writer.ToString()).GetType().FullName)
    End Sub

End Module
