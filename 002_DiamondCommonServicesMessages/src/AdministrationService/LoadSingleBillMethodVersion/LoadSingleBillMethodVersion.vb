' Defines the message contracts for loading a single bill method version. A Request wraps a
' RequestData that carries the version id, and a Response wraps a ResponseData that returns the
' matching BillMethodVersion items in an InsCollection. The WrapperName values
' "LoadSingleBillMethodVersion.Request" and ".Response" name the SOAP wrappers.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadSingleBillMethodVersion

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Properties"

        ''' <summary>
        ''' With EmitDefaultValue False, an id of 0 is left out of the message, and the receiver
        ''' then reads 0, so an unset id and an id of 0 look the same.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="BillMethodVersionId")>
        Private m_BillMethodVersionId As Long
        Public Property BillMethodVersionId As Long
            Get
                Return m_BillMethodVersionId
            End Get
            Set(ByVal value As Long)
                m_BillMethodVersionId = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    <KnownType(GetType(BillMethodVersion))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Properties"

        ''' <summary>
        ''' Gets or sets the value for LoadSingleBillMethodVersion.
        ''' </summary>
        ''' <value>The value to set LoadSingleBillMethodVersion.</value>
        <DataMember(EmitDefaultValue:=False, Name:="BillMethodVersionData")>
        Private m_BillMethodVersionData As InsCollection(Of BillMethodVersion) = New InsCollection(Of BillMethodVersion)()
        ''' <summary>
        ''' The getter never creates the collection. The field initializer makes it non-null for
        ''' newly constructed responses. DataContractSerializer does not run initializers when
        ''' deserializing, so a received response that omitted the member yields Nothing here. The
        ''' setter also accepts Nothing.
        ''' </summary>
        Public Property BillMethodVersionData As InsCollection(Of BillMethodVersion)
            Get
                Return m_BillMethodVersionData
            End Get
            Set(ByVal value As InsCollection(Of BillMethodVersion))
                m_BillMethodVersionData = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSingleBillMethodVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Represents the SOAP message.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSingleBillMethodVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
