Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadStatePerCompany

        ''' <summary>
        ''' Request payload for the states of one company, keyed by CompanyId.
        ''' </summary>
        <DataContract()>
        Public Class RequestData
            Inherits RequestDataBase

#Region "Properties"

            ''' <summary>
            ''' A CompanyId of 0 is not emitted, and the receiver reads 0 whether it was sent or
            ''' not.
            ''' </summary>
            <DataMember(EmitDefaultValue:=False, Name:="CompanyId")>
            Private m_CompanyId As Integer
            Public Property CompanyId As Integer
                Get
                    Return m_CompanyId
                End Get
                Set(ByVal value As Integer)
                    m_CompanyId = value
                End Set
            End Property

#End Region

        End Class

        ''' <remarks/>
        <DataContract()>
        <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.LoadStatePerCompany))>
        Public Class ResponseData
            Inherits ResponseDataBase

#Region "Properties"

            ''' <summary>
            ''' Gets or sets the value for LoadStatePerCompany"/>.
            ''' </summary>
            ''' <value>The value to set LoadStatePerCompany.</value>
            <DataMember(EmitDefaultValue:=False, Name:="LoadStatePerCompany")>
            Private m_LoadStatePerCompany As InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadStatePerCompany)
            ''' <summary>
            ''' The element type is written with its full namespace. Inside this class, the simple
            ''' name LoadStatePerCompany would resolve to this property or the enclosing namespace
            ''' of the same name, not to the object type. The field has no initializer, so a
            ''' response without the member leaves it Nothing.
            ''' </summary>
            Public Property LoadStatePerCompany As InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadStatePerCompany)
                Get
                    Return m_LoadStatePerCompany
                End Get
                Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadStatePerCompany))
                    m_LoadStatePerCompany = value
                End Set
            End Property

#End Region

#Region "Serialization Notification"

            ''' <summary>
            ''' [DataContractSerializer][Serialization Notifications]Executes before serializing a Request Data message to a client, service, or database.
            ''' Initializes property
            ''' </summary>
            ''' <param name="context" />
            <OnSerializing()>
            Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            End Sub

            ''' <summary>
            ''' [DataContractSerializer][Serialization Notifications]Executes after serializing a Request Data message to a client, service, or database.
            ''' </summary>
            ''' <param name="context" />
            <OnSerialized()>
            Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            End Sub

            ''' <summary>
            ''' [DataContractSerializer][Serialization Notifications]Executes after deserializing a Request Data message from a client, service, or database.
            ''' - Performs conversions on Properties
            ''' - Implements Property defaults for empty properties
            ''' - Converts null to empty object if required
            ''' </summary>
            ''' <param name="context" />
            <OnDeserialized()>
            Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            End Sub
#End Region

        End Class

        ''' <summary>
        ''' Represents the SOAP message.
        ''' </summary>
        <MessageContract(WrapperName:="LoadStatePerCompany.Request")>
        Public Class Request
            Inherits RequestBase(Of RequestData)

        End Class

        ''' <summary>
        ''' Represents the SOAP message.
        ''' </summary>
        <MessageContract(WrapperName:="LoadStatePerCompany.Response")>
        Public Class Response
            Inherits ResponseBase(Of ResponseData)

        End Class


End Namespace
