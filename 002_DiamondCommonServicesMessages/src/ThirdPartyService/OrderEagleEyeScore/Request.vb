' Defines the request body for the score order operation and the message that carries it.
' RequestData holds a policy image, a system-generated flag, a list of DataElement name/value
' pairs and an untyped Rater payload, each in a private serialized field behind a plain property.
' DataElement is the pair type used by that list. Request binds RequestData to the shared
' RequestBase generic under its own wrapper name.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.OrderEagleEyeScore

    ''' <summary>
    ''' KnownType registers DataElement with the serializer for this contract, so instances of it
    ''' can be written and read as part of RequestData.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(DataElement))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image

        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean

        <DataMember(Name:="DataElements", EmitDefaultValue:=False)>
        Private m_DataElements As List(Of DataElement)

        ''' <summary>
        ''' Declared as Object, so whatever is stored here must be a type the serializer already
        ''' knows, or writing the message fails; a Nothing Rater is simply left out.
        ''' </summary>
        <DataMember(Name:="Rater", EmitDefaultValue:=False)>
        Private m_Rater As Object


        Public Property PolicyImage As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        Public Property DataElements As List(Of DataElement)
            Get
                ' The constructor is not run when the serializer rebuilds this object, so an
                ' absent DataElements member arrives as Nothing; this check hands callers an empty
                ' list instead.
                If m_DataElements Is Nothing Then m_DataElements = New List(Of DataElement)()
                Return m_DataElements
            End Get
            Set(ByVal value As List(Of DataElement))
                m_DataElements = value
            End Set
        End Property

        ' This will be used to send the Applicant, Vehicle, Driver, PriorPolicy info. So this field will need to be casted into each object
        ' when used.
        ' Ex: CType(.Rater, Objects.Policy.Vehicles.Vehicle).RegistrationState
        Public Property Rater As Object
            Get
                Return m_Rater
            End Get
            Set(ByVal value As Object)
                m_Rater = value
            End Set
        End Property

        Public Sub New()
            MyBase.New()

            m_DataElements = New List(Of DataElement)
        End Sub

    End Class

    Public Class DataElement

        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Private m_Name As String = String.Empty

        <DataMember(Name:="Value", EmitDefaultValue:=False)>
        Private m_Value As String = String.Empty

        Public Property Name As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                m_Name = value
            End Set
        End Property

        Public Property Value As String
            Get
                Return m_Value
            End Get
            Set(ByVal value As String)
                m_Value = value
            End Set
        End Property

    End Class


    <MessageContract(WrapperName:="OrderEagleEyeScore.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
