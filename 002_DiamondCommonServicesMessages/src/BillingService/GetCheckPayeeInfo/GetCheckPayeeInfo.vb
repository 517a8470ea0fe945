' Defines the messages for looking up who a check is paid to and where it is mailed. RequestData
' identifies the policy, policy image and agency, and names two NameAddressSource values, one for
' the payee and one for the mail-to address. ResponseData returns a success flag, a list of Name
' records and a list of Address records. Request and Response bind these payloads to their wrapper
' names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.GetCheckPayeeInfo
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' Used alongside PolicyId. Like the other integers here, a value of 0 is not written and
        ''' arrives as 0.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' An agency id of 0 is omitted from the message and read back as 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

        ''' <summary>
        ''' The NameAddressSource value for the payee. It is carried as the enum's value, so the
        ''' member equal to 0 is never sent explicitly.
        ''' </summary>
        <DataMember(Name:="CheckPayeeId", EmitDefaultValue:=False)> Private m_CheckPayeeId As Enums.NameAddressSource
        Public Property CheckPayeeId() As Enums.NameAddressSource
            Get
                Return m_CheckPayeeId
            End Get
            Set(ByVal value As Enums.NameAddressSource)
                m_CheckPayeeId = value
            End Set
        End Property

        ''' <summary>
        ''' Same enum type as CheckPayeeId, but it picks the source for the mail-to address instead
        ''' of the payee.
        ''' </summary>
        <DataMember(Name:="CheckMailToId", EmitDefaultValue:=False)> Private m_CheckMailToId As Enums.NameAddressSource
        Public Property CheckMailToId() As Enums.NameAddressSource
            Get
                Return m_CheckMailToId
            End Get
            Set(ByVal value As Enums.NameAddressSource)
                m_CheckMailToId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' KnownType registers Name and Address so the items in the two result lists can be resolved
    ''' when the message is read.
    ''' </summary>
    <DataContract(), _
     KnownType(GetType(Objects.Name)), _
     KnownType(GetType(Objects.Address))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only list of Name records, created with the object and filled in place. It is
        ''' written even when empty.
        ''' </summary>
        <DataMember(Name:="CheckPayeeNames", EmitDefaultValue:=False)> Private m_CheckPayeeNames As New Objects.InsCollection(Of Objects.Name)
        Public ReadOnly Property CheckPayeeNames() As Objects.InsCollection(Of Objects.Name)
            Get
                Return m_CheckPayeeNames
            End Get
        End Property

        ''' <summary>
        ''' Read-only list of Address records, kept separate from the names, filled in place and
        ''' sent even when empty.
        ''' </summary>
        <DataMember(Name:="MailToAddresses", EmitDefaultValue:=False)> Private m_MailToAddresses As New Objects.InsCollection(Of Objects.Address)
        Public ReadOnly Property MailToAddresses() As Objects.InsCollection(Of Objects.Address)
            Get
                Return m_MailToAddresses
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="GetCheckPayeeInfo.Request")> _
     Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetCheckPayeeInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
