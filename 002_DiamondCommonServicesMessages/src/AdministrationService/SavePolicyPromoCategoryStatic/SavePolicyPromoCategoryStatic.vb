' Declares the messages for a save call whose request carries a category description, additional
' text and a type id, and whose response reports success as one Boolean. RequestData goes to the
' service inside Request, and ResponseData comes back inside Response. Neither type does anything
' beyond storing its fields.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SavePolicyPromoCategoryStatic

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Public Fields "

        ''' <summary>
        ''' Strings left as Nothing and a type id of 0 are omitted from the message by
        ''' EmitDefaultValue:=False, and they arrive as Nothing and 0.
        ''' </summary>
        <DataMember(Name:="PolicyPromoCategoryDscr", EmitDefaultValue:=False)>
        Private m_PolicyPromoCategoryDscr As String

        <DataMember(Name:="AdditionalInformation", EmitDefaultValue:=False)>
        Private m_AdditionalInformation As String

        <DataMember(Name:="PolicyPromoCategoryTypeId", EmitDefaultValue:=False)>
        Private m_PolicyPromoCategoryTypeId As Integer

#End Region

#Region " Public Properties "

        Public Property PolicyPromoCategoryDscr() As String
            Get
                Return m_PolicyPromoCategoryDscr
            End Get
            Set(value As String)
                m_PolicyPromoCategoryDscr = value
            End Set
        End Property

        Public Property AdditionalInformation() As String
            Get
                Return m_AdditionalInformation
            End Get
            Set(value As String)
                m_AdditionalInformation = value
            End Set
        End Property

        Public Property PolicyPromoCategoryTypeId() As Integer
            Get
                Return m_PolicyPromoCategoryTypeId
            End Get
            Set(value As Integer)
                m_PolicyPromoCategoryTypeId = value
            End Set
        End Property

#End Region

#Region " Constructors "

        ''' <summary>
        ''' This constructor runs only for objects built with New. The data-contract serializer
        ''' skips it, so any setup added here would not apply to received requests.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Public Fields "

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Success is omitted when False, so the caller reads False both for a failed save and for
        ''' a response where the flag was never set.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

#Region " Constructors "

        Public Sub New()

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Request wraps the RequestData above under the operation's wrapper name; Response below does
    ''' the same for ResponseData.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SavePolicyPromoCategoryStatic.Request")>
    Public Class Request
        Inherits RequestBase(Of Messages.AdministrationService.SavePolicyPromoCategoryStatic.RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SavePolicyPromoCategoryStatic.Response")>
    Public Class Response
        Inherits ResponseBase(Of Messages.AdministrationService.SavePolicyPromoCategoryStatic.ResponseData)

    End Class

End Namespace
