' Declares the message pair whose request has no parameters of its own and whose response returns
' an InsCollection of ConfigAuthority. Both are carried by the Request and Response message
' contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadList
    ''' <summary>The request data schema</summary>
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()> _
    <KnownType(GetType(Diamond.Common.Objects.Administration.ConfigAuthority))> Public Class ResponseData
        Inherits ResponseDataBase

        '============================================================================
        ' Member Variables
        '============================================================================
        <DataMember(Name:="LoadList", EmitDefaultValue:=False)> Private m_AuthorityConfig As InsCollection(Of ConfigAuthority)
#Region "Auto Property"
        ''' <summary>
        ''' The property is AuthorityConfig, but the field is sent under the DataMember name
        ''' LoadList, so the other side must use LoadList; renaming the property does not change the
        ''' message. The field starts as Nothing, which is omitted on the wire.
        ''' </summary>
        Public Property AuthorityConfig() As InsCollection(Of ConfigAuthority)
            Get
                Return m_AuthorityConfig
            End Get
            Set(ByVal value As InsCollection(Of ConfigAuthority))
                m_AuthorityConfig = value
            End Set
        End Property
#End Region

        '#################################################################################################
        '# Member Functions
        '#################################################################################################
        <OnSerializing()> _
          Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        ''' <summary>
        ''' Runs after a received message has been read into the fields, so m_AuthorityConfig is
        ''' already set, or Nothing, by this point.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
    End Class


    <MessageContract(WrapperName:="LoadList.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Uses the same wrapper prefix, LoadList, as the response member name.
    ''' </summary>
    <MessageContract(WrapperName:="LoadList.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
