' Defines the WCF messages for loading every company record. RequestData has no members of its
' own, and ResponseData returns Company objects. Request and Response wrap them under the
' "LoadAllCompanyRecords" wrapper names rather than the namespace name, so clients must match
' those element names.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace AdministrationService.LoadAllCompany

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()

        End Sub

    End Class

    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.Administration.Company))>
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' The collection is serialized from the field as "AllCompanyRecords". The New initializer
        ''' gives a locally built response an empty collection, which is still emitted. A received
        ''' response whose member was omitted reads Nothing, because initializers do not run on
        ''' deserialization.
        ''' </summary>
        <DataMember(Name:="AllCompanyRecords", EmitDefaultValue:=False)>
        Private m_AllCompanyRecords As New InsCollection(Of Global.Diamond.Common.Objects.Administration.Company)
        Public Property AllCompanyRecords() As InsCollection(Of Global.Diamond.Common.Objects.Administration.Company)
            Get
                Return m_AllCompanyRecords
            End Get

            Set(ByVal value As InsCollection(Of Global.Diamond.Common.Objects.Administration.Company))
                m_AllCompanyRecords = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadAllCompanyRecords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAllCompanyRecords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
