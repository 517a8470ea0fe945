' Defines the wire contract for SaveThirdPartyDesignee: the request carries a policy id, an image
' number and a collection of ThirdPartyDesignee objects, and the response returns a Boolean
' success flag. The request has the same shape as the LoadThirdPartyDesignee request plus the
' designee collection that LoadThirdPartyDesignee returns in its response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Namespace PolicyService.SaveThirdPartyDesignee
    
#Region " Message Data "

	<DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        #Region " Properties "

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

        ''' <summary>
        ''' An image number of 0 is omitted from the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        Public Property PolicyImageNum As Integer
			Get
                Return m_PolicyImageNum
			End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' The getter does not create a collection, so a request built without setting TPDs sends
        ''' no designees and the receiver sees Nothing rather than an empty collection.
        ''' </summary>
        <DataMember(Name:="TPDs", EmitDefaultValue:=False)>
        Private m_TPDs As InsCollection(Of Common.Objects.Policy.ThirdPartyDesignee)

        Public Property TPDs As InsCollection(Of Common.Objects.Policy.ThirdPartyDesignee)
            Get
                Return m_TPDs
            End Get
            Set(value As InsCollection(Of Common.Objects.Policy.ThirdPartyDesignee))
                m_TPDs = value
            End Set
        End Property

#End Region

    End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Properties "

		''' <summary>
		''' A False result is not written, so a receiver sees False both when Success was False and
		''' when the element is missing.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success() As Boolean
			Get
                Return m_Success
			End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        #End Region

    End Class
  
#Region " Messages "

    <MessageContract(WrapperName:="SaveThirdPartyDesignee.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

    <MessageContract(WrapperName:="SaveThirdPartyDesignee.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region
#End Region
End Namespace
