Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.ISOPPC
Imports Diamond.Common.Objects

Namespace ThirdPartyService.ProcessISOPPC

    ''' <summary>
    ''' Request carrying incoming PPC data as raw text and as XML text, together with the policy id
    ''' and image number it belongs to.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "


        <System.Runtime.Serialization.DataMember(Name:="IncomingDataRaw", EmitDefaultValue:=False)>
        Private m_IncomingDataRaw As String

        <System.Runtime.Serialization.DataMember(Name:="IncomingDataXML", EmitDefaultValue:=False)>
        Private m_IncomingDataXML As String

        ''' <summary>
        ''' A PolicyId or PolicyImageNum of 0 is not written and reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <System.Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
#End Region 'Data Members

#Region " Public Properties "


        Public Property IncomingDataRaw As String
            Get
                Return m_IncomingDataRaw
            End Get
            Set(ByVal value As String)
                m_IncomingDataRaw = value
            End Set
        End Property

        Public Property IncomingDataXML As String
            Get
                Return m_IncomingDataXML
            End Get
            Set(ByVal value As String)
                m_IncomingDataXML = value
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property


#End Region 'Public Properties

#Region " Callbacks "

        ''' <summary>
        ''' Only IncomingDataRaw is blanked and restored. IncomingDataXML gets no such handling, so
        ''' an empty string is written as an empty element and an omitted one arrives as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Contrary to what you might think the OnSerializing method below DOES NOT need to be over ridden 
            ' in its current form. It is not currently doing any needed work. If it is over ridden you MUST 
            ' call the super classes implementation like this:  MyBase.OnSerializingMethod( context )

            ' Clear data in members which have been marked as not to be serialized when
            'there is no data in the member.
            ' Add one IF statement to do this for each applicable member.
            If (String.IsNullOrWhiteSpace(m_IncomingDataRaw)) Then m_IncomingDataRaw = Nothing

        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so a whitespace-only raw value ends as "" on the
        ''' sender too.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Contrary to what you might think the OnSerialized method below DOES NOT need to be over ridden 
            ' in its current form. It is not currently doing any needed work. If it is over ridden you MUST 
            ' call the super classes implementation like this:  MyBase.OnSerializedMethod( context )

            ' When we cleared members in OnSerializingMethod we must now populate them for serialization to occur properly.
            ' Add one IF statement to do this for each applicable member.
            If (m_IncomingDataRaw Is Nothing) Then m_IncomingDataRaw = String.Empty

        End Sub

        ''' <summary>
        ''' A raw value omitted from the message arrives as Nothing. It is set to String.Empty here,
        ''' so receivers get an empty string rather than Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Contrary to what you might think the OnDeserialized method below DOES NOT need to be over ridden 
            ' in its current form. It is not currently doing any needed work. If it is over ridden you MUST 
            ' call the super classes implementation like this:  MyBase.OnDeSerializedMethod( context )

            ' Add one IF statement to do this for each applicable member.
            If (m_IncomingDataRaw Is Nothing) Then m_IncomingDataRaw = String.Empty

        End Sub

#End Region 'Callbacks

    End Class

    ''' <summary>
    ''' This response has no callbacks. ReportData is not created lazily and is Nothing when the
    ''' message carried none.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "


        <System.Runtime.Serialization.DataMember(Name:="ReportData", EmitDefaultValue:=False)>
        Private m_ReportData As ISOPPCReportData

#End Region 'Data Members

#Region " Public Properties "

        Public Property ReportData As ISOPPCReportData
            Get
                Return m_ReportData
            End Get
            Set(ByVal value As ISOPPCReportData)
                m_ReportData = value
            End Set
        End Property

#End Region 'Public Properties

    End Class

    ''' <summary>
    ''' The wrapper names are the wire element names for this operation and must match on both
    ''' sides.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="ProcessISOPPC.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="ProcessISOPPC.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
