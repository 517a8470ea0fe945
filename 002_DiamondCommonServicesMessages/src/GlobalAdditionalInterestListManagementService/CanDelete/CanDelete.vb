' Defines the messages for asking whether an additional interest list can be deleted. The request
' names the list by id, and the response returns one boolean. Request and Response wrap these data
' classes in MessageContract envelopes through generic base types.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.UtilityDataSet
Imports Diamond.Common.Objects.ConfigurableBook
Imports Diamond.Common.Objects.Enums

Namespace GlobalAdditionalInterestListManagementService.CanDelete
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not written and arrives as 0.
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

        ''' <summary>
        ''' Only True is written, so a negative answer and a missing member both deserialize to
        ''' False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessfull", EmitDefaultValue:=False)> Private m_OperationSuccessfull As Boolean

        Public Property OperationSuccessfull As Boolean
            Get
                Return m_OperationSuccessfull
            End Get
            Set(value As Boolean)
                m_OperationSuccessfull = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="CanDelete.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Sets CanDelete.Response as the element that wraps the body.
    ''' </summary>
    <MessageContract(WrapperName:="CanDelete.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
