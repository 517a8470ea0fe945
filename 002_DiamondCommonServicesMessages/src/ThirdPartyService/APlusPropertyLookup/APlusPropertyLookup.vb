Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace ThirdPartyService.APlusPropertyLookup

    ''' <summary>
    ''' Property loss lookup for one location of a policy image. PolicyHolder and Objects.Address
    ''' are registered as known types, so the serializer accepts them wherever a base type is
    ''' declared within this request's object graph.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    <System.Runtime.Serialization.KnownType(GetType(PolicyHolder))> _
    <System.Runtime.Serialization.KnownType(GetType(Objects.Address))> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "


        ''' <summary>
        ''' The Image and Location getters create nothing and return Nothing when unset.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Image", EmitDefaultValue:=False)> _
        Private m_Image As Image

        <System.Runtime.Serialization.DataMember(Name:="Location", EmitDefaultValue:=False)> _
        Private m_Location As Location

        ''' <summary>
        ''' A VersionId of 0 is not written and reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Integer

#End Region 'Data Members

#Region " Public Properties "

        Public Property Image As Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Image)
                m_Image = value
            End Set
        End Property

        Public Property Location As Location
            Get
                Return m_Location
            End Get
            Set(ByVal value As Location)
                m_Location = value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return Me.m_VersionId
            End Get
            Set(ByVal value As Integer)
                Me.m_VersionId = value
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
    ''' Response carrying the loss history entries found for the lookup, with LossHistory registered
    ''' as a known type.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    <System.Runtime.Serialization.KnownType(GetType(LossHistory))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "


        <System.Runtime.Serialization.DataMember(Name:="LossHistories", EmitDefaultValue:=False)> _
        Private m_LossHistories As InsCollection(Of LossHistory)

#End Region 'Data Members

#Region " Public Properties "

        ''' <summary>
        ''' Returns Nothing when the message had no element, not an empty collection. An empty
        ''' collection written by the service still arrives as empty, so callers can tell the two
        ''' cases apart.
        ''' </summary>
        Public Property LossHistories() As InsCollection(Of LossHistory)
            Get
                Return Me.m_LossHistories
            End Get
            Set(ByVal value As InsCollection(Of LossHistory))
                Me.m_LossHistories = value
            End Set
        End Property

#End Region 'Public Properties

    End Class

    ''' <summary>
    ''' The wrapper names are the wire element names for this operation and must match on both
    ''' sides.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="APlusPropertyLookup.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="APlusPropertyLookup.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
