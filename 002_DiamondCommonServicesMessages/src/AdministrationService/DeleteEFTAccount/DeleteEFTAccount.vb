' Defines the messages for deleting an EFT account. The caller fills RequestData with an agency
' id, an account id and a validity flag, and Request wraps it under the "DeleteEFTAccount.Request"
' element. The service answers with a Response whose ResponseData carries its own validity flag.
' Every member uses EmitDefaultValue:=False, so zero ids and False flags are left out of the XML
' and read back as those same defaults.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Utility
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.DeleteEFTAccount


    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
#End Region
#Region "Public Properties"
        ''' <summary>
        ''' This is an auto-property, so the DataMember sits on the property itself and its wire
        ''' name is the property name.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property AgencyId As Integer


        ''' <summary>
        ''' Serialized through the field under the name "EftAccountId". An id of 0 is not written,
        ''' and the receiver sees 0 as well.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="EftAccountId", EmitDefaultValue:=False)>
        Protected m_EftaccountId As Integer
        Public Property EftAccountId As Integer
            Get
                Return Me.m_EftaccountId
            End Get
            Set(value As Integer)
                Me.m_EftaccountId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="IsValid", EmitDefaultValue:=False)>
        Private m_IsValid As Boolean
        Public Property IsValid As Boolean
            Get
                Return Me.m_IsValid
            End Get
            Set(value As Boolean)
                Me.m_IsValid = value
            End Set
        End Property

#End Region

    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
#End Region

#Region "Public Properties"

        <System.Runtime.Serialization.DataMember(Name:="IsValid", EmitDefaultValue:=False)>
        Private m_IsValid As Boolean
        Public Property IsValid As Boolean
            Get
                Return Me.m_IsValid
            End Get
            Set(value As Boolean)
                Me.m_IsValid = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' The wrapper name is the element that encloses the message body, so client and service must
    ''' both use "DeleteEFTAccount.Request".
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="DeleteEFTAccount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructors"
#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteEFTAccount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructors"
#End Region

    End Class

End Namespace
