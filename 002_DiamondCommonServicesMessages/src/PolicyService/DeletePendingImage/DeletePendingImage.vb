' Defines the wire contract for DeletePendingImage: a request carrying a policy id and a response
' carrying a Boolean result, each wrapped in a message class whose wrapper element is named after
' the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Namespace PolicyService.DeletePendingImage
    
#Region " Message Data "

	<DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        #Region " Properties "

        ''' <summary>
        ''' DataMember sits on the private field, so the serializer reads and writes the field
        ''' directly; with EmitDefaultValue off, a PolicyId of 0 is left out of the message and
        ''' reads back as 0.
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

	<MessageContract(WrapperName:="DeletePendingImage.Request")>
	Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeletePendingImage.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region
#End Region
End Namespace
