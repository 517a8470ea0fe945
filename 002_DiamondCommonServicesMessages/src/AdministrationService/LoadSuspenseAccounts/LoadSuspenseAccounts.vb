Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Accounting

Namespace AdministrationService.LoadSuspenseAccounts


    ''' <summary>
    ''' This contract declares no data members of its own. The KnownType attribute adds
    ''' WorkflowQueue to the types the serializer accepts for it.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(WorkflowQueue))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"
#End Region

    End Class

    ''' <remarks/>
    <DataContract()>
    <KnownType(GetType(Name))>
    <KnownType(GetType(Address))>
    <KnownType(GetType(SuspenseAccount))>
    <KnownType(GetType(BankAccount))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"

        ''' <summary>
        ''' The four collections are serialized from these Protected fields, not the properties, so
        ''' derived classes that assign the fields directly change what is sent. Each wire Name must
        ''' stay fixed. A new instance starts with empty collections, and those are emitted because
        ''' an empty collection is not a default value. Deserialization skips the initializers, so a
        ''' missing member leaves the field Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Name")>
        Protected m_Name As New InsCollection(Of Name)

        <DataMember(EmitDefaultValue:=False, Name:="Address")>
        Protected m_Address As New InsCollection(Of Address)

        <DataMember(EmitDefaultValue:=False, Name:="SuspenseAccount")>
        Protected m_SuspenseAccount As New InsCollection(Of SuspenseAccount)

        <DataMember(EmitDefaultValue:=False, Name:="BankAccount")>
        Protected m_BankAccount As New InsCollection(Of BankAccount)

        ''' <summary>
        ''' Gets or sets the value for Name"/>.
        ''' </summary>
        ''' <value>The value to set Name.</value>
        Public Property Name As InsCollection(Of Name)
            Set(value As InsCollection(Of Name))
                ' The setter accepts Nothing, and a Nothing collection is then omitted from the
                ' message.
                m_Name = value
            End Set
            Get
                Return (m_Name)
            End Get
        End Property

        ''' <summary>
        ''' Gets or sets the value for Address"/>.
        ''' </summary>
        ''' <value>The value to set Address.</value>
        Public Property Address As InsCollection(Of Address)
            Set(value As InsCollection(Of Address))
                m_Address = value
            End Set
            Get
                Return (m_Address)
            End Get
        End Property

        ''' <summary>
        ''' Gets or sets the value for SuspenseAccount"/>.
        ''' </summary>
        ''' <value>The value to set SuspenseAccount.</value>
        Public Property SuspenseAccount As InsCollection(Of SuspenseAccount)
            Set(value As InsCollection(Of SuspenseAccount))
                m_SuspenseAccount = value
            End Set
            Get
                Return (m_SuspenseAccount)
            End Get
        End Property

        ''' <summary>
        ''' Gets or sets the value for BankAccount"/>.
        ''' </summary>
        ''' <value>The value to set BankAccount.</value>
        Public Property BankAccount As InsCollection(Of BankAccount)
            Set(value As InsCollection(Of BankAccount))
                m_BankAccount = value
            End Set
            Get
                Return (m_BankAccount)
            End Get
        End Property

#End Region

#Region "Serialization Notification"

#End Region

    End Class

    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSuspenseAccounts.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSuspenseAccounts.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
