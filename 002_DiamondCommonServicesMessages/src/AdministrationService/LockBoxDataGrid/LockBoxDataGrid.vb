' Defines the call that loads lock box grid data for an account number and returns a collection of
' BankAccount objects. The request lists RatingVersion as a known type, and the response lists
' BankAccount, the element type of its collection. The response getter creates the collection on
' demand, so callers get an empty list rather than Nothing when no accounts were sent.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.LockBoxDataGrid

#Region " Request Data "
    ''' <summary>
    ''' Defines the data required for a LockBoxDataGrid object
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.RatingVersion))>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' Protected, so derived request classes can read and set the field directly; it is
        ''' declared Int32 and exposed as Integer, which are the same type. An account number of 0
        ''' is omitted from the message.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AccountNumber")> Protected m_AccountNumber As Int32


        Public Property AccountNumber() As Integer

            Get
                Return Me.m_AccountNumber
            End Get
            Set(ByVal value As Integer)
                Me.m_AccountNumber = value
            End Set
        End Property

    End Class

#End Region


#Region " Response Data "
    ''' <summary>
    ''' Defines the data returned by the service
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Administration.BankAccount))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="LockBoxDataGrid")>
        Private m_LockBoxDataGrid As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.BankAccount)

        Public Property LockBoxDataGrid() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.BankAccount)
            Get
                ' The first read after a message with no LockBoxDataGrid element stores and
                ' returns an empty collection with zero items.
                If m_LockBoxDataGrid Is Nothing Then
                    m_LockBoxDataGrid = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.BankAccount)
                End If
                Return Me.m_LockBoxDataGrid
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.BankAccount))
                Me.m_LockBoxDataGrid = value
            End Set
        End Property


        ''' <summary>
        ''' Callbacks the serializer runs before writing, after writing and after reading this
        ''' response; their bodies are empty.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

#End Region


#Region " Messages "

    ''' <summary>
    ''' Define the normal request
    ''' </summary>
    <MessageContract(WrapperName:="LockBoxDataGrid.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LockBoxDataGrid.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

#End Region


End Namespace
