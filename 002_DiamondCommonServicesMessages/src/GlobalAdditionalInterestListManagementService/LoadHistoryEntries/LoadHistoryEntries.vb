' Defines the messages for loading additional interest list history for an agency. The request
' carries an agency id, and the response returns an array of history display objects. Request and
' Response wrap these in MessageContract envelopes through generic base types.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Enums

Namespace GlobalAdditionalInterestListManagementService.LoadHistoryEntries
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' An agency id of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Int32

        Public Property AgencyId As Int32
            Get
                Return m_AgencyId
            End Get
            Set(value As Int32)
                m_AgencyId = value
            End Set
        End Property

    End Class

    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Policy.AdditionalInterestListHistoryDisplay))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With no Name given, the wire name is the property name, Entries. The array is never
        ''' created here, so it stays Nothing until assigned or received.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property Entries As Diamond.Common.Objects.Policy.AdditionalInterestListHistoryDisplay()

    End Class

    <MessageContract(WrapperName:="LoadHistoryEntries.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="LoadHistoryEntries.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
