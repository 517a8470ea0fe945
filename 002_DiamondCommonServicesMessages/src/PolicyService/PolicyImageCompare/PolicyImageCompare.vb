' Defines the wire contract for PolicyImageCompare. The request names a previous and a current
' policy image, each by a policy id and image number, and can also carry the images themselves
' plus two flags, ForceCompareAll and ReturnResultsComplete. The response holds two
' PolicyImageCompareObject results, ResultsFiltered and ResultsComplete, both created when the
' object is constructed. The fields carry the DataMember attributes and the properties only wrap
' them, so the wire names come from the field attributes. Each data class is wrapped in a message
' class named after the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Namespace PolicyService.PolicyImageCompare

#Region " Message Data "

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Member Variables "

		''' <summary>
		''' Each id and image number below is omitted when 0 and reads back as 0, so a receiver
		''' cannot tell an unset value from an explicit 0.
		''' </summary>
		<DataMember(Name:="PreviousPolicyId", EmitDefaultValue:=False)>
		Private m_PreviousPolicyId As Integer

		<DataMember(Name:="PreviousPolicyImageNumber", EmitDefaultValue:=False)>
		Private m_PreviousPolicyImageNumber As Integer

		<DataMember(Name:="CurrentPolicyId", EmitDefaultValue:=False)>
		Private m_CurrentPolicyId As Integer

		<DataMember(Name:="CurrentPolicyImageNumber", EmitDefaultValue:=False)>
		Private m_CurrentPolicyImageNumber As Integer

		''' <summary>
		''' Full image objects can be sent alongside the ids; a Nothing image is omitted from the
		''' message and arrives as Nothing.
		''' </summary>
		<DataMember(Name:="PreviousPolicyImage", EmitDefaultValue:=False)>
		Private m_PreviousPolicyImage As Common.Objects.Policy.Image

		<DataMember(Name:="CurrentPolicyImage", EmitDefaultValue:=False)>
		Private m_CurrentPolicyImage As Common.Objects.Policy.Image

		''' <summary>
		''' Both flags default to False and a False flag is not written, so only True values appear
		''' on the wire.
		''' </summary>
		<DataMember(Name:="ForceCompareAll", EmitDefaultValue:=False)>
		Private m_ForceCompareAll As Boolean

		<DataMember(Name:="ReturnResultsComplete", EmitDefaultValue:=False)>
		Private m_ReturnResultsComplete As Boolean

		#End Region

        #Region " Properties "

        Public Property PreviousPolicyId() As Integer
            Get
                Return m_PreviousPolicyId
            End Get
            Set(ByVal value As Integer)
                m_PreviousPolicyId = value
            End Set
        End Property

        Public Property PreviousPolicyImageNumber() As Integer
            Get
                Return m_PreviousPolicyImageNumber
            End Get
            Set(ByVal value As Integer)
                m_PreviousPolicyImageNumber = value
            End Set
        End Property

        Public Property CurrentPolicyId() As Integer
            Get
                Return m_CurrentPolicyId
            End Get
            Set(ByVal value As Integer)
                m_CurrentPolicyId = value
            End Set
        End Property

        Public Property CurrentPolicyImageNumber() As Integer
            Get
                Return m_CurrentPolicyImageNumber
            End Get
            Set(ByVal value As Integer)
                m_CurrentPolicyImageNumber = value
            End Set
        End Property

        Public Property PreviousPolicyImage() As Common.Objects.Policy.Image
            Get
                Return m_PreviousPolicyImage
            End Get
            Set(ByVal value As Common.Objects.Policy.Image)
                m_PreviousPolicyImage = value
            End Set
        End Property

        Public Property CurrentPolicyImage() As Common.Objects.Policy.Image
            Get
                Return m_CurrentPolicyImage
            End Get
            Set(ByVal value As Common.Objects.Policy.Image)
                m_CurrentPolicyImage = value
            End Set
        End Property

        Public Property ForceCompareAll() As Boolean
            Get
                Return m_ForceCompareAll
            End Get
            Set(ByVal value As Boolean)
                m_ForceCompareAll = value
            End Set
        End Property

        Public Property ReturnResultsComplete() As Boolean
            Get
                Return m_ReturnResultsComplete
            End Get
            Set(ByVal value As Boolean)
                m_ReturnResultsComplete = value
            End Set
        End Property

        #End Region

    End Class

	''' <summary>
	''' The KnownType entry lets the serializer recognize EndorsementChange instances wherever they
	''' appear in this response's object graph.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Transactions.EndorsementChange))>
	Public Class ResponseData
        Inherits ResponseDataBase
        #Region " Member Variables "
        ''' <summary>
        ''' The New initializers give a freshly constructed response two result objects, but
        ''' deserialization skips them: an element omitted because it was Nothing arrives as
        ''' Nothing, so receivers still need null checks.
        ''' </summary>
        <DataMember(Name:="ResultsFiltered", EmitDefaultValue:=False)>
        Private m_ResultsFiltered As New Common.Objects.Transactions.PolicyImageCompareObject
        <DataMember(Name:="ResultsComplete", EmitDefaultValue:=False)>
        Private m_ResultsComplete As New Common.Objects.Transactions.PolicyImageCompareObject
        #End Region

        #Region " Properties "

        Public Property ResultsFiltered() As Common.Objects.Transactions.PolicyImageCompareObject
            Get
                Return m_ResultsFiltered
            End Get
			Set(ByVal value As Common.Objects.Transactions.PolicyImageCompareObject)
                m_ResultsFiltered = value
            End Set
        End Property

        Public Property ResultsComplete() As Common.Objects.Transactions.PolicyImageCompareObject
            Get
                Return m_ResultsComplete
            End Get
            Set(ByVal value As Common.Objects.Transactions.PolicyImageCompareObject)
                m_ResultsComplete = value
            End Set
        End Property

        #End Region

        #Region " Serialization "

        ''' <summary>
        ''' The serializer calls these three hooks before serializing, after serializing and after
        ''' deserializing; their bodies are empty, so they leave the data as it is.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

        #End Region

    End Class

#End Region

#Region " Messages "

	''' <summary>
	''' WrapperName sets the name of the wrapper element around the message body, which both sides
	''' must agree on.
	''' </summary>
	<MessageContract(WrapperName:="PolicyImageCompare.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="PolicyImageCompare.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region

End Namespace
