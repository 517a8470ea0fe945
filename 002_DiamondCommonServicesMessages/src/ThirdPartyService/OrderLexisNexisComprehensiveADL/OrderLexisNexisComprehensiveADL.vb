Imports Diamond.Common.Objects

Namespace ThirdPartyService.OrderLexisNexisComprehensiveADL

    ''' <summary>
    ''' Request to order a comprehensive ADL report for one or more subjects. SubjectInformation is
    ''' declared in this namespace and registered here as a known type.
    ''' </summary>
    <System.Runtime.Serialization.KnownType(GetType(SubjectInformation))>
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' There is no lazy creation here, so the getter returns Nothing until a collection is
        ''' assigned or received.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SubjectInformation", EmitDefaultValue:=False)>
        Private m_SubjectInformation As InsCollection(Of SubjectInformation)

        <System.Runtime.Serialization.DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Policy.Image

        ''' <summary>
        ''' False is the default and is not written. A missing element and an explicit False mean
        ''' the same thing to the receiver.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean

#End Region 'Data Members

#Region " Public Properties "

        Public Property SubjectInformation As InsCollection(Of SubjectInformation)
            Get
                Return m_SubjectInformation
            End Get
            Set(ByVal value As InsCollection(Of SubjectInformation))
                m_SubjectInformation = value
            End Set
        End Property

        ''' <summary>
        ''' Creates an empty Policy.Image on first read. Reading the property before sending
        ''' therefore puts an empty image into the message instead of omitting it.
        ''' </summary>
        Public Property PolicyImage As Policy.Image
            Get
                If m_PolicyImage Is Nothing Then m_PolicyImage = New Policy.Image
                Return m_PolicyImage
            End Get
            Set(ByVal value As Policy.Image)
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

#End Region 'Public Properties

    End Class

    ''' <summary>
    ''' Unlike in the request, PolicyImage here has no lazy getter and is Nothing when the response
    ''' carried no image.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <System.Runtime.Serialization.DataMember(Name:="SubjectInformation", EmitDefaultValue:=False)>
        Private m_SubjectInformation As InsCollection(Of SubjectInformation)

        <System.Runtime.Serialization.DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Policy.Image

#End Region 'Data Members

#Region " Public Properties "

        Public Property SubjectInformation As InsCollection(Of SubjectInformation)
            Get
                Return m_SubjectInformation
            End Get
            Set(ByVal value As InsCollection(Of SubjectInformation))
                m_SubjectInformation = value
            End Set
        End Property

        Public Property PolicyImage As Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

#End Region 'Public Properties

#Region " Callbacks "

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Contrary to what you might think the OnSerializing method below DOES NOT need to be over ridden 
            ' in its current form. It is not currently doing any needed work. If it is over ridden you MUST 
            ' call the super classes implementation like this:  MyBase.OnSerializingMethod( context )

            ' Clear data in members which have been marked as not to be serialized when
            'there is no data in the member.
            ' Add one IF statement to do this for each applicable member.

        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Contrary to what you might think the OnSerialized method below DOES NOT need to be over ridden 
            ' in its current form. It is not currently doing any needed work. If it is over ridden you MUST 
            ' call the super classes implementation like this:  MyBase.OnSerializedMethod( context )

            ' When we cleared members in OnSerializingMethod we must now populate them for serialization to occur properly.
            ' Add one IF statement to do this for each applicable member.

        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Contrary to what you might think the OnDeserialized method below DOES NOT need to be over ridden 
            ' in its current form. It is not currently doing any needed work. If it is over ridden you MUST 
            ' call the super classes implementation like this:  MyBase.OnDeSerializedMethod( context )

            ' Add one IF statement to do this for each applicable member.

        End Sub

#End Region 'Callbacks

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="OrderLexisNexisComprehensiveADL.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="OrderLexisNexisComprehensiveADL.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

    ''' <summary>
    ''' One subject of the order. It is marked both Serializable and DataContract, and the data
    ''' contract serializer writes only the members marked DataMember.
    ''' </summary>
    <System.Serializable()>
    <System.Runtime.Serialization.DataContract()>
    Public Class SubjectInformation
        Inherits InsObject

#Region " Data Members "

        ''' <summary>
        ''' Number starts as Nothing, while LexisNexisIdentifier starts as String.Empty. After
        ''' serialization or deserialization a blank value of either one is String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Number", EmitDefaultValue:=False)>
        Private m_Number As String

        ''' <summary>
        ''' A NameAddressSourceId of 0 is not written and reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Private m_NameAddressSourceId As Integer

        ''' <summary>
        ''' The initializer does not run on deserialization, which is why OnDeserializedMethod turns
        ''' Nothing back into String.Empty. Because the field is Protected, derived classes can
        ''' write it without going through SetFieldValue.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="LexisNexisIdentifier", EmitDefaultValue:=False)>
        Protected m_LexisNexisIdentifier As String = String.Empty

#End Region 'Data Members

#Region " Public Properties "

        Public Property Number As String
            Get
                Return m_Number
            End Get
            Set(ByVal value As String)
                m_Number = value
            End Set
        End Property

        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                m_NameAddressSourceId = value
            End Set
        End Property

        Public Property LexisNexisIdentifier As String
            Get
                Return m_LexisNexisIdentifier
            End Get
            Set(ByVal value As String)
                ' Unlike Number and NameAddressSourceId, this setter goes through
                ' InsObject.SetFieldValue rather than plain assignment.
                SetFieldValue(m_LexisNexisIdentifier, value, NameOf(LexisNexisIdentifier), True)
            End Set
        End Property

#End Region 'Public Properties

#Region " Callbacks "

        ''' <summary>
        ''' Blank or whitespace-only strings become Nothing, so EmitDefaultValue:=False omits them
        ''' from the message. For example, a Number of "  " is not sent at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Contrary to what you might think the OnSerializing method below DOES NOT need to be over ridden 
            ' in its current form. It is not currently doing any needed work. If it is over ridden you MUST 
            ' call the super classes implementation like this:  MyBase.OnSerializingMethod( context )

            ' Clear data in members which have been marked as not to be serialized when
            'there is no data in the member.
            ' Add one IF statement to do this for each applicable member.
            If (String.IsNullOrWhiteSpace(m_Number)) Then m_Number = Nothing
            ' Each member blanked here needs a matching line in both methods below. Without it the
            ' sender is left holding Nothing, or the receiver gets Nothing for an omitted value.
            If (String.IsNullOrWhiteSpace(m_LexisNexisIdentifier)) Then m_LexisNexisIdentifier = Nothing

        End Sub

        ''' <summary>
        ''' Runs right after writing and puts String.Empty back on the sender's object. A
        ''' whitespace-only value such as "  " therefore ends as "" on the sending side as well.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Contrary to what you might think the OnSerialized method below DOES NOT need to be over ridden 
            ' in its current form. It is not currently doing any needed work. If it is over ridden you MUST 
            ' call the super classes implementation like this:  MyBase.OnSerializedMethod( context )

            ' When we cleared members in OnSerializingMethod we must now populate them for serialization to occur properly.
            ' Add one IF statement to do this for each applicable member.
            If (m_Number Is Nothing) Then m_Number = String.Empty
            If (m_LexisNexisIdentifier Is Nothing) Then m_LexisNexisIdentifier = String.Empty

        End Sub

        ''' <summary>
        ''' An omitted member arrives as Nothing, and field initializers do not run during
        ''' deserialization. This turns both cases into String.Empty, matching what the sender holds
        ''' after serializing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Contrary to what you might think the OnDeserialized method below DOES NOT need to be over ridden 
            ' in its current form. It is not currently doing any needed work. If it is over ridden you MUST 
            ' call the super classes implementation like this:  MyBase.OnDeSerializedMethod( context )

            ' Add one IF statement to do this for each applicable member.
            If (m_Number Is Nothing) Then m_Number = String.Empty
            If (m_LexisNexisIdentifier Is Nothing) Then m_LexisNexisIdentifier = String.Empty

        End Sub

#End Region 'Callbacks

    End Class

End Namespace
