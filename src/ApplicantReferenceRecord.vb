''' <summary>
''' Marks the record serializable while adding nothing to the inherited BaseApplicantReferenceRecord
''' members.
''' </summary>
<Serializable()> _
Public Class ApplicantReferenceRecord
    Inherits BaseApplicantReferenceRecord

End Class
