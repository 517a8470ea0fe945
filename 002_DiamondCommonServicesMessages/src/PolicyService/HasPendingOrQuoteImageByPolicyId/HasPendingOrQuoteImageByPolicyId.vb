' Defines the wire contract for HasPendingOrQuoteImageByPolicyId: a request carrying one policy id
' and a response carrying a single Boolean answer, each wrapped in a message class named after the
' operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Namespace PolicyService.HasPendingOrQuoteImageByPolicyId
    
#Region " Message Data "
	<DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        #Region " Properties "

        ''' <summary>
        ''' A PolicyId of 0 is omitted from the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				m_PolicyId = value
			End Set
		End Property

		#End Region

	End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        #Region " Properties "

        ''' <summary>
        ''' With EmitDefaultValue off, a False result is never written; the receiver reads the
        ''' missing element as False, so both answers still round-trip.
        ''' </summary>
        <DataMember(Name:="Result", EmitDefaultValue:=False)>
        Private m_Result As Boolean

        Public Property Result As Boolean
			Get
				Return m_Result
			End Get
			Set(value As Boolean)
				m_Result = value
			End Set
		End Property

		#End Region

    End Class


#Region " Messages "

	<MessageContract(WrapperName:="HasPendingOrQuoteImageByPolicyId.Request")>
	Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="HasPendingOrQuoteImageByPolicyId.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region
#End Region
End Namespace
