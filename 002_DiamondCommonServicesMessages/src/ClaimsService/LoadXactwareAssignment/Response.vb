' Returns a company's Xactware assignment as one CompanyXactwareAssignment object inside the
' operation's response message. The serialization hooks have empty bodies.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.Appraisal

Namespace ClaimsService.LoadXactwareAssignment
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' EmitDefaultValue is off, so a missing assignment is not written and the receiver gets
        ''' Nothing. Code that reads Assignment therefore has to handle Nothing.
        ''' </summary>
        <DataMember(Name:="Assignment", EmitDefaultValue:=False)> _
        Private m_Assignment As CompanyXactwareAssignment

        Public Property Assignment() As CompanyXactwareAssignment
            Get
                Return m_Assignment
            End Get
            Set(ByVal value As CompanyXactwareAssignment)
                m_Assignment = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Called during serialization, before the object's field values are serialized. 
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' Runs after all members are read and leaves a missing assignment as Nothing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadXactwareAssignment.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
