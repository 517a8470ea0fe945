' Declares the message pair whose request has no parameters of its own and whose response returns
' an InsCollection of OtherCarrier. Both are carried by the Request and Response message
' contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadOtherCarrier

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        '============================================================================
        ' Constructors
        '============================================================================
        Public Sub New()
            ' Only calls the base constructor; the request adds no DataMember fields.
            MyBase.New()
        End Sub
    End Class

    <DataContract()> _
     <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.OtherCarrier))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        '#################################################################################################
        '# Member Variables
        '#################################################################################################
        <DataMember(Name:="OtherCarrier", EmitDefaultValue:=False)> Private m_OtherCarrier As InsCollection(Of OtherCarrier)

#Region "Auto Property"

        ''' <summary>
        ''' The property shares the name OtherCarrier with its element type and its wire name. No
        ''' initializer assigns the field, so it is Nothing until set and is left out of the message
        ''' while Nothing.
        ''' </summary>
        Public Property OtherCarrier() As InsCollection(Of OtherCarrier)
            Get
                Return m_OtherCarrier
            End Get
            Set(ByVal value As InsCollection(Of OtherCarrier))
                m_OtherCarrier = value
            End Set
        End Property
#End Region

        '#################################################################################################
        '# Member Functions
        '#################################################################################################

        <OnSerializing()> _
          Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        ''' <summary>
        ''' Runs after this object has been written; OnSerializingMethod runs before.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        ''' <summary>
        ''' Runs once deserialization has filled the fields. A response without the OtherCarrier
        ''' member arrives here with the field set to Nothing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
    End Class
    <MessageContract(WrapperName:="LoadOtherCarrier.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class


    ''' <summary>
    ''' WrapperName fixes the response body element name independently of the class name.
    ''' </summary>
    <MessageContract(WrapperName:="LoadOtherCarrier.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
