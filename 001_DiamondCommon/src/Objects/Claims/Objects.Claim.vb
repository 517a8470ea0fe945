Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects

Namespace Objects.Claims
    ''' <summary>
    ''' This holds the details needed to open a claim: a policy number and a loss date.
    ''' </summary>
    <Serializable(), DataContract(Name:="ClaimNewClaim", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class NewClaim
        Inherits Objects.InsObject

#Region " Private Variables "

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Protected m_PolicyNumber As String
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)> Protected m_LossDate As Objects.InsDateTime
#End Region

#Region " Accessible Properties "
        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Public Property LossDate As Objects.InsDateTime
            Get
                Return m_LossDate
            End Get
            Set(value As Objects.InsDateTime)
                SetFieldValue(m_LossDate, value, "LossDate", True)
            End Set
        End Property
#End Region

#Region " Methods "
        ''' <summary>
        ''' A blank or whitespace-only policy number is sent as Nothing and so left out. For
        ''' example, "   " is written as absent, and after the post-write hook it stays
        ''' String.Empty, so the original spaces are not restored.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'Frameworks Specific (Implement for better performance)...
            'Do not call base through here.  This is done automatically in a deep call.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            ' The date gets the same empty-to-Nothing handling as ReportedBy.
            If m_LossDate.IsEmpty Then m_LossDate.SetToNothing()
        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'Frameworks Specific (Implement for better performance)...
            'Do not call base through here.  This is done automatically in a deep call.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            ' This restores the sender's object. A policy number that started as Nothing also ends
            ' up as String.Empty here.
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Frameworks Specific (Implement for better performance)...
            'Do not call base through here.  This is done automatically in a deep call.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            ' Received Nothing values become String.Empty and an empty date, so callers need not
            ' test for Nothing.
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
        End Sub
#End Region

    End Class
End Namespace
