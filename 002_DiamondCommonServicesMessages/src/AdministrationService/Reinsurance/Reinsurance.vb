' Defines the response for the reinsurance operation, which returns a collection of reinsurance
' treaties, along with the Request and Response message wrappers named for it.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization

Namespace AdministrationService.Reinsurance
    <DataContract()> _
        <KnownType(GetType(Diamond.Common.Objects.Administration.ReinsuranceTreaty))> _
      Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="Reinsurance", EmitDefaultValue:=False)> _
            Private m_Reinsurance As InsCollection(Of ReinsuranceTreaty)
        ''' <summary>
        ''' The getter creates an empty collection the first time it is read, so callers can add
        ''' treaties without checking for Nothing. The serializer reads the field directly, so a
        ''' response whose getter was never read sends no Reinsurance element, while one whose
        ''' getter was read sends an empty element. When the element is absent, the field stays
        ''' Nothing after deserialization until the getter first runs.
        ''' </summary>
        Public Property Reinsurance() As InsCollection(Of ReinsuranceTreaty)
            Get
                If (m_Reinsurance Is Nothing) Then m_Reinsurance = _
                    New InsCollection(Of ReinsuranceTreaty)
                Return m_Reinsurance
            End Get
            Set(ByVal value As InsCollection(Of ReinsuranceTreaty))
                m_Reinsurance = value
            End Set
        End Property
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="Reinsurance.Request")> _
   Public Class Request : Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="Reinsurance.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
