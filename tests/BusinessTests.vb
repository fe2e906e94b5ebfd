''' <summary>
''' Checks that the ApplicantEducation layout string parses to the expected table name, column
''' order, composite primary key and foreign-key display column, and that an
''' ApplicantReferenceRecord survives a LosFormatter round trip as view state would.
''' </summary>
Public Class BusinessTests

    <Fact()>
    Public Sub ApplicantEducationLayoutIsReadFromTheSharedString()
        Dim xml As String = ApplicantEducationDefinition.GetXMLString()
        ' Assert.Same compares references, so repeated calls must hand back one shared string
        ' instance, not equal copies.
        Assert.Same(xml, ApplicantEducationDefinition.GetXMLString())
        Dim doc As New XmlDocument()
        doc.LoadXml(xml)
        Assert.Equal("ApplicantEducation", doc.SelectSingleNode("/XMLDefinition/TableName").InnerText)
        Dim names = doc.SelectNodes("//Column/columnName").Cast(Of XmlNode)().Select(Function(n) n.InnerText)
        Assert.Equal({"ID", "Date1", "Date2", "Education", "Explanation"}, names)
        ' Only columns whose columnPK child equals 'Y' match, returned in document order, giving
        ' ID then Date1.
        Dim keys = doc.SelectNodes("//Column[columnPK='Y']/columnName").Cast(Of XmlNode)().Select(Function(n) n.InnerText)
        Assert.Equal({"ID", "Date1"}, keys)
        Assert.Equal("FullName", doc.SelectSingleNode("//foreignKey/columnFKColumnDisplay").InnerText)
    End Sub

    <Fact()>
    Public Sub ApplicantReferenceRecordComesBackFromViewState()
        Dim formatter As New LosFormatter()
        Dim writer As New StringWriter()
        formatter.Serialize(writer, New ApplicantReferenceRecord())
        ' The round trip goes through a plain string, so serializing and then deserializing must
        ' yield the same concrete type.
        Assert.IsType(Of ApplicantReferenceRecord)(formatter.Deserialize(writer.ToString()))
    End Sub

End Class
