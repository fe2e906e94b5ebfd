''' <summary>
''' Base of ApplicantReferenceRecord. Serializable as well, since an instance kept in view state or
''' session is serialized together with its base class.
''' </summary>
<Serializable()> _
Public Class BaseApplicantReferenceRecord

End Class
