' Defines the call that loads one CompanyStateLobReimbursement record by its id and returns it
' inside a collection. The request holds only the id; the response getter creates the collection
' on demand, so a caller can test Count instead of checking for Nothing. The name
' CompanyStateLobRemibursementId is spelled the same way in the field, the property and the wire
' element, and clients must use that exact spelling.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.LoadSingleReimbursement

#Region " Request Data "


    ''' <summary>
    ''' Defines the data required for a LoadSingleReimbursement object
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase
        ''' <summary>
        ''' With EmitDefaultValue off, an id of 0 is left out of the message and arrives as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CompanyStateLobRemibursementId")> Private m_CompanyStateLobRemibursementId As Int32

        Public Property CompanyStateLobRemibursementId() As Int32
            Get
                Return Me.m_CompanyStateLobRemibursementId
            End Get
            Set(ByVal value As Int32)
                Me.m_CompanyStateLobRemibursementId = value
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
    <KnownType(GetType(Diamond.Common.Objects.Administration.CompanyStateLobReimbursement))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase
        ''' <summary>
        ''' Although the operation loads a single record, the collection type allows any number of
        ''' entries, so callers should not assume exactly one.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="LoadSingleReimbursement")>
        Private m_LoadSingleReimbursement As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.CompanyStateLobReimbursement)

        Public Property LoadSingleReimbursement() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.CompanyStateLobReimbursement)
            Get
                ' If the field was never set or the element was absent, a new empty collection is
                ' stored and returned; after that the response holds a non-default value and is
                ' written as an empty element.
                If m_LoadSingleReimbursement Is Nothing Then
                    m_LoadSingleReimbursement = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.CompanyStateLobReimbursement)
                End If
                Return Me.m_LoadSingleReimbursement
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.CompanyStateLobReimbursement))
                Me.m_LoadSingleReimbursement = value
            End Set
        End Property

        ''' <summary>
        ''' Serialization callbacks run before writing, after writing and after reading; all three
        ''' are empty.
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
    <MessageContract(WrapperName:="LoadSingleReimbursement.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="LoadSingleReimbursement.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

#End Region


End Namespace
