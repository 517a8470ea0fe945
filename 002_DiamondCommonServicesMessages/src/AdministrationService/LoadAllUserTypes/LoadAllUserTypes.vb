' Defines messages that carry optional user type and department ids and return a collection of
' UserType records, wrapped as named request and response messages.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadAllUserTypes

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' 0 doubles as the not-set value: it is the initializer, the type default and the value
        ''' left off the wire.
        ''' </summary>
        <DataMember(Name:="UserTypeID", EmitDefaultValue:=False)>
        Private m_UserTypeID As Integer = 0

        Public Property UserTypeID() As Integer
            Get
                Return m_UserTypeID
            End Get
            Set(ByVal value As Integer)
                m_UserTypeID = value
            End Set
        End Property

        <DataMember(Name:="DepartmentID", EmitDefaultValue:=False)>
        Private m_DepartmentID As Integer = 0

        Public Property DepartmentID() As Integer
            Get
                Return m_DepartmentID
            End Get
            Set(ByVal value As Integer)
                m_DepartmentID = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The fully qualified Global name pins the known type to the Administration UserType class,
    ''' avoiding any clash with another type named UserType in the imported namespaces.
    ''' </summary>
    <DataContract(), KnownType(GetType(Global.Diamond.Common.Objects.Administration.UserType))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Starts as an empty collection on construction. An instance created by
        ''' DataContractSerializer skips this initializer, so the field holds Nothing when the
        ''' element is absent from the message.
        ''' </summary>
        <DataMember(Name:="AllUserTypesRecords", EmitDefaultValue:=False)>
        Private m_AllUserTypesRecords As InsCollection(Of Global.Diamond.Common.Objects.Administration.UserType) = New InsCollection(Of Global.Diamond.Common.Objects.Administration.UserType)()

        Public Property AllUserTypesRecords As InsCollection(Of Global.Diamond.Common.Objects.Administration.UserType)
            Get
                Return m_AllUserTypesRecords
            End Get
            Set(ByVal value As InsCollection(Of Global.Diamond.Common.Objects.Administration.UserType))
                m_AllUserTypesRecords = value
            End Set
        End Property

    End Class


    <MessageContract(WrapperName:="LoadAllUserTypes.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAllUserTypes.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
