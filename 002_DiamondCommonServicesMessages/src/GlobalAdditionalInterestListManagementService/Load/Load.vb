' Defines the messages for loading one additional interest list by id. The request carries the id,
' and the response returns the AdditionalInterestList. Request and Response wrap these data
' classes in MessageContract envelopes through generic base types.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.UtilityDataSet
Imports Diamond.Common.Objects.ConfigurableBook
Imports Diamond.Common.Objects.Enums

Namespace GlobalAdditionalInterestListManagementService.Load
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is omitted from the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="AdditionalInterestListId", EmitDefaultValue:=False)> Private m_AdditionalInterestListId As Int32

        Public Property AdditionalInterestListId As Int32
            Get
                Return m_AdditionalInterestListId
            End Get
            Set(value As Int32)
                m_AdditionalInterestListId = value
            End Set
        End Property
    End Class


    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="AdditionalInterestList", EmitDefaultValue:=False)> Private m_AdditionalInterestList As Diamond.Common.Objects.Policy.AdditionalInterestList

        Public Property AdditionalInterestList As Diamond.Common.Objects.Policy.AdditionalInterestList
            Get
                ' Returns the field as is, with no lazy creation. It is Nothing if a caller
                ' assigns Nothing or a received message omitted the member.
                Return m_AdditionalInterestList
            End Get
            Set(value As Diamond.Common.Objects.Policy.AdditionalInterestList)
                m_AdditionalInterestList = value
            End Set
        End Property

        ''' <summary>
        ''' Gives a newly built response an empty list. DataContractSerializer does not run
        ''' constructors when deserializing, so this default applies only to objects created in
        ''' code.
        ''' </summary>
        Public Sub New()
            m_AdditionalInterestList = New Diamond.Common.Objects.Policy.AdditionalInterestList
        End Sub
    End Class

    <MessageContract(WrapperName:="Load.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="Load.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
