''' <summary>
''' Holds a numeric code paired with a text weight; the constructor sets both, and this class only
''' exposes them through read-only properties afterwards.
''' </summary>
Public Class Weight

    Protected m_strCode As Single
    Protected m_strWeight As String


    Public Sub New(ByVal strCode As Single, ByVal strWeight As String)
        m_strCode = strCode
        m_strWeight = strWeight
    End Sub

    Public ReadOnly Property Code() As Single
        Get
            Code = m_strCode
        End Get
    End Property

    Public ReadOnly Property Weight() As String
        Get
            Weight = m_strWeight
        End Get
    End Property

End Class
