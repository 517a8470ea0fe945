Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy

Namespace AdministrationService.SaveAdminMHPark
    ''' <summary>
    ''' Request payload carrying the single park record to save.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"
        ''' <summary>
        ''' Gets or sets the value for MHPark"/>.
        ''' </summary>
        ''' <value>The value to set MHPark.</value>
        <DataMember(EmitDefaultValue:=False, Name:="SaveAdminMHPark")>
        Private m_SaveAdminMHPark As MobileHomePark = New MobileHomePark()
        ''' <summary>
        ''' A new request starts with a default-constructed MobileHomePark. That object is not
        ''' Nothing, so it is sent unless replaced. Deserialization skips the initializer, so a
        ''' request without this member arrives with Nothing.
        ''' </summary>
        Public Property SaveAdminMHPark As MobileHomePark
            Get
                Return m_SaveAdminMHPark
            End Get
            Set(ByVal value As MobileHomePark)
                m_SaveAdminMHPark = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Response payload with only a success flag of its own.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"

        ''' <summary>
        ''' Gets or sets the value for OperationSuccessful"/>.
        ''' </summary>
        ''' <value>The value to set OperationSuccessful.</value>
        <DataMember(EmitDefaultValue:=False, Name:="OperationSuccessful")>
        Private m_OperationSuccessful As Boolean
        ''' <summary>
        ''' False is the default and is never emitted. A response without the member reads back
        ''' False, so a failed save and a missing flag look the same.
        ''' </summary>
        Public Property OperationSuccessful() As Boolean
            Get
                Return (m_OperationSuccessful)
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property
#End Region

    End Class


    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="SaveAdminMHPark.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="SaveAdminMHPark.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
