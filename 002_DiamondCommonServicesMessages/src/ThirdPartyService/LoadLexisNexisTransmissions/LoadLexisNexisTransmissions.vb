Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadLexisNexisTransmissions

    ''' <summary>
    ''' Asks for the LexisNexis transmissions of one policy.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
        Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "


        ''' <summary>
        ''' With EmitDefaultValue:=False a PolicyId of 0 is not written. The receiver still reads 0,
        ''' because that is the field default.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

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

#End Region 'Public Properties

    End Class

    <System.Runtime.Serialization.DataContract()> _
    <System.Runtime.Serialization.KnownType(GetType(LexisNexisTransmission))> _
        Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "


        ''' <summary>
        ''' Only Nothing is omitted here. An empty collection is not a default value and is still
        ''' written, so the receiver can tell "none found" from "not sent".
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="LexisNexisTransmissions", EmitDefaultValue:=False)> _
        Private m_LexisNexisTransmissions As InsCollection(Of LexisNexisTransmission)

#End Region 'Data Members

#Region " Public Properties "

        ''' <summary>
        ''' Unlike the lazy getters in other responses, this returns Nothing when the message
        ''' carried no element. Callers must check for Nothing before iterating.
        ''' </summary>
        Public Property LexisNexisTransmissions As InsCollection(Of LexisNexisTransmission)
            Get
                Return m_LexisNexisTransmissions
            End Get
            Set(ByVal value As InsCollection(Of LexisNexisTransmission))
                m_LexisNexisTransmissions = value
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
    <System.ServiceModel.MessageContract(WrapperName:="LoadLexisNexisTransmissions.Request")> _
        Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadLexisNexisTransmissions.Response")> _
        Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
