' Message contracts for fetching medical provider types as ComboData2 entries. The request data
' carries no fields.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadMedicalProviderTypeList
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' The list is serialized under the name MedicalProvider rather than the property name, so
        ''' both ends must use this wire name. As with the other lists, the empty-collection
        ''' initializer does not run on deserialization.
        ''' </summary>
        <DataMember(Name:="MedicalProvider", EmitDefaultValue:=False)>
        Private m_MedicalProviderTypeList As New InsCollection(Of ComboData2)()
        Public Property MedicalProviderTypeList As InsCollection(Of ComboData2)
            Get
                Return m_MedicalProviderTypeList
            End Get
            Set(value As InsCollection(Of ComboData2))
                m_MedicalProviderTypeList = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadMedicalProviderTypeList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadMedicalProviderTypeList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
