Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadISORiskCheckPointOfSaleScreenData

    ''' <summary>
    ''' Response for the risk-check point-of-sale screen. The known types register the score,
    ''' section score, imported driver and imported vehicle classes with the data contract
    ''' serializer for this contract.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    <System.Runtime.Serialization.KnownType(GetType(RCPOSScore))> _
    <System.Runtime.Serialization.KnownType(GetType(RCPOSScoreSection))> _
    <System.Runtime.Serialization.KnownType(GetType(RCPOSImportedDriver))> _
    <System.Runtime.Serialization.KnownType(GetType(RCPOSImportedVehicle))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "


        ''' <summary>
        ''' The wire name comes from Name, not from the field. Renaming the private field is
        ''' harmless, but changing Name breaks clients built against the current contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Score", EmitDefaultValue:=False)> _
        Private m_Score As RCPOSScore

        <System.Runtime.Serialization.DataMember(Name:="SectionScores", EmitDefaultValue:=False)> _
        Private m_SectionScores As InsCollection(Of RCPOSScoreSection)

        <System.Runtime.Serialization.DataMember(Name:="ImportedDrivers", EmitDefaultValue:=False)> _
        Private m_ImportedDrivers As InsCollection(Of RCPOSImportedDriver)

        <System.Runtime.Serialization.DataMember(Name:="ImportedVehicles", EmitDefaultValue:=False)> _
        Private m_ImportedVehicles As InsCollection(Of RCPOSImportedVehicle)

#End Region 'Data Members

#Region " Public Properties "

        ''' <summary>
        ''' All four getters create an empty instance on first read, so callers never get Nothing.
        ''' The serializer reads the fields, not these getters. A member nobody touched stays
        ''' Nothing and EmitDefaultValue:=False leaves it out, but once it has been read an empty
        ''' object or collection is sent.
        ''' </summary>
        Public Property Score As RCPOSScore
            Get
                ' This also covers received messages. Deserialization runs no constructor, so a
                ' member absent from the message is Nothing until this getter fills it.
                If m_Score Is Nothing Then m_Score = New RCPOSScore
                Return m_Score
            End Get
            Set(ByVal value As RCPOSScore)
                m_Score = value
            End Set
        End Property

        Public Property SectionScores As InsCollection(Of RCPOSScoreSection)
            Get
                If m_SectionScores Is Nothing Then m_SectionScores = New InsCollection(Of RCPOSScoreSection)
                Return m_SectionScores
            End Get
            Set(ByVal value As InsCollection(Of RCPOSScoreSection))
                m_SectionScores = value
            End Set
        End Property

        Public Property ImportedDrivers As InsCollection(Of RCPOSImportedDriver)
            Get
                If m_ImportedDrivers Is Nothing Then m_ImportedDrivers = New InsCollection(Of RCPOSImportedDriver)
                Return m_ImportedDrivers
            End Get
            Set(ByVal value As InsCollection(Of RCPOSImportedDriver))
                m_ImportedDrivers = value
            End Set
        End Property

        Public Property ImportedVehicles As InsCollection(Of RCPOSImportedVehicle)
            Get
                If m_ImportedVehicles Is Nothing Then m_ImportedVehicles = New InsCollection(Of RCPOSImportedVehicle)
                Return m_ImportedVehicles
            End Get
            Set(ByVal value As InsCollection(Of RCPOSImportedVehicle))
                m_ImportedVehicles = value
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
    ''' The wrapper names are the element names on the wire, and both sides must use the same
    ''' strings.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadISORiskCheckPointOfSaleScreenData.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadISORiskCheckPointOfSaleScreenData.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
