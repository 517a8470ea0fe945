' Declares the messages for loading agency renewal roll-on views by agency id and
' company-state-LOB id. ResponseData exposes its collection through a read-only property that
' creates an empty collection on first access, while the serializer works on the private backing
' field. The Request and Response message contracts wrap the two payloads under fixed wrapper
' names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Client
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Objects.Administration.EnumType

Namespace AdministrationService.LoadRenewalRollOn

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' Either id at 0 is left out of the message and arrives as 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Public Property AgencyId As Integer

        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> Public Property CompanyStateLobId As Integer

    End Class

    <KnownType(GetType(AgencyRenewalRollOnView))> <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Read-only, so callers cannot replace the collection; they add items to the instance
        ''' returned here.
        ''' </summary>
        Public ReadOnly Property AgencyRenewalRollOn As InsCollection(Of AgencyRenewalRollOnView)
            Get
                ' Lazy creation covers a deserialized response whose field was absent and so is
                ' Nothing. Reading the property before serializing also means an empty collection
                ' is written rather than omitted.
                If m_AgencyRenewalRollOnCollection Is Nothing Then m_AgencyRenewalRollOnCollection = New InsCollection(Of AgencyRenewalRollOnView)()
                Return m_AgencyRenewalRollOnCollection
            End Get
        End Property

        ''' <summary>
        ''' The DataMember is on this field, so serialization bypasses the lazy getter above, and a
        ''' field never touched stays Nothing and is left off the wire.
        ''' </summary>
        <DataMember(Name:="AgencyRenewalRollOn", EmitDefaultValue:=False)> Private m_AgencyRenewalRollOnCollection As InsCollection(Of AgencyRenewalRollOnView)

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadRenewalRollOn.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadRenewalRollOn.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class
End Namespace
