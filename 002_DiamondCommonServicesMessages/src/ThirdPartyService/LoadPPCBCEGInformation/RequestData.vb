Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty.CoreLogic

Namespace ThirdPartyService.LoadPPCBCEGInformation

    ''' <summary>
    ''' Lookup of PPC and BCEG information by year, state, county and municipality.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "


        ''' <summary>
        ''' A Year of 0 is not written and reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Year", EmitDefaultValue:=False)> _
        Private m_Year As Integer

        ''' <summary>
        ''' The callbacks do not blank these strings. An empty string is still written and only
        ''' Nothing is omitted, so "" and Nothing reach the receiver as different values.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="State", EmitDefaultValue:=False)> _
        Private m_State As String

        <System.Runtime.Serialization.DataMember(Name:="County", EmitDefaultValue:=False)> _
        Private m_County As String

        <System.Runtime.Serialization.DataMember(Name:="Municipality", EmitDefaultValue:=False)> _
        Private m_Municipality As String

#End Region 'Data Members

#Region " Public Properties "

        Public Property Year As Integer
            Get
                Return m_Year
            End Get
            Set(ByVal value As Integer)
                m_Year = value
            End Set
        End Property

        Public Property State As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                m_State = value
            End Set
        End Property

        Public Property County As String
            Get
                Return m_County
            End Get
            Set(ByVal value As String)
                m_County = value
            End Set
        End Property

        Public Property Municipality As String
            Get
                Return m_Municipality
            End Get
            Set(ByVal value As String)
                m_Municipality = value
            End Set
        End Property

#End Region 'Public Properties

#Region " Callbacks "

        ''' <summary>
        ''' These callbacks are empty, so string members go out exactly as set. To drop blank values
        ''' from the message, use the paired Nothing/String.Empty lines shown in SubjectInformation.
        ''' </summary>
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
    ''' Response with a single PPCBCEGInformation, registered as a known type.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    <System.Runtime.Serialization.KnownType(GetType(PPCBCEGInformation))> _
      Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "


        <System.Runtime.Serialization.DataMember(Name:="PPCBCEGInformation", EmitDefaultValue:=False)> _
        Private m_PPCBCEGInformation As PPCBCEGInformation

#End Region 'Data Members

#Region " Public Properties "

        ''' <summary>
        ''' Not created lazily, so this is Nothing when the service returned no information.
        ''' </summary>
        Public Property PPCBCEGInformation As PPCBCEGInformation
            Get
                Return Me.m_PPCBCEGInformation
            End Get
            Set(ByVal value As PPCBCEGInformation)
                Me.m_PPCBCEGInformation = value
            End Set
        End Property

#End Region 'Public Properties

    End Class

    ''' <summary>
    ''' The wrapper names are the wire element names for this operation and must match on both
    ''' sides.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadPPCBCEGInformation.Request")> _
        Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadPPCBCEGInformation.Response")> _
          Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
