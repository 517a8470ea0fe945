Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadISOTransmissions

    ''' <summary>
    ''' Asks for the stored ISO transmissions of a policy.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "


        ''' <summary>
        ''' A PolicyId of 0 is not written and reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        ''' <summary>
        ''' EmitDefaultValue:=True means this is written even when it is 0, unlike PolicyId, so the
        ''' element is always present in the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=True)> _
        Private m_ThirdPartyTypeId As Integer

        ''' <summary>
        ''' This is also always written, so False is sent explicitly rather than left out.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DecryptDecompressXML", EmitDefaultValue:=True)> _
        Private m_DecryptDecompressXML As Boolean

#End Region 'Data Members

#Region " Public Properties "

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property ThirdPartyTypeId As Integer
            Get
                Return Me.m_ThirdPartyTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ThirdPartyTypeId = value
            End Set
        End Property

        Public Property DecryptDecompressXML As Boolean
            Get
                Return Me.m_DecryptDecompressXML
            End Get
            Set(ByVal value As Boolean)
                Me.m_DecryptDecompressXML = value
            End Set
        End Property

#End Region 'Public Properties

    End Class

    <System.Runtime.Serialization.DataContract()> _
    <System.Runtime.Serialization.KnownType(GetType(ISOTransmission))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "


        <System.Runtime.Serialization.DataMember(Name:="ISOTransmissions", EmitDefaultValue:=False)> _
        Private m_ISOTransmissions As InsCollection(Of ISOTransmission)

#End Region 'Data Members

#Region " Public Properties "

        ''' <summary>
        ''' Returns Nothing when the response had no element. An empty collection that was sent
        ''' arrives as empty, so the two cases stay distinguishable.
        ''' </summary>
        Public Property ISOTransmissions As InsCollection(Of ISOTransmission)
            Get
                Return m_ISOTransmissions
            End Get
            Set(ByVal value As InsCollection(Of ISOTransmission))
                m_ISOTransmissions = value
            End Set
        End Property

#End Region 'Public Properties

#Region " Callbacks "

        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Contrary to what you might think the OnSerializing method below DOES NOT need to be over ridden 
            ' in its current form. It is not currently doing any needed work. If it is over ridden you MUST 
            ' call the super classes implementation like this:  MyBase.OnSerializingMethod( context )

            ' Clear data in members which have been marked as not to be serialized when
            'there is no data in the member.
            ' Add one IF statement to do this for each applicable member.

        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Contrary to what you might think the OnSerialized method below DOES NOT need to be over ridden 
            ' in its current form. It is not currently doing any needed work. If it is over ridden you MUST 
            ' call the super classes implementation like this:  MyBase.OnSerializedMethod( context )

            ' When we cleared members in OnSerializingMethod we must now populate them for serialization to occur properly.
            ' Add one IF statement to do this for each applicable member.

        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Contrary to what you might think the OnDeserialized method below DOES NOT need to be over ridden 
            ' in its current form. It is not currently doing any needed work. If it is over ridden you MUST 
            ' call the super classes implementation like this:  MyBase.OnDeSerializedMethod( context )

            ' Add one IF statement to do this for each applicable member.

        End Sub

#End Region 'Callbacks

    End Class

    ''' <summary>
    ''' The wrapper names are the wire element names for this operation and must match on both
    ''' sides.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadISOTransmissions.Request")> _
        Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadISOTransmissions.Response")> _
        Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
