' Defines the request and response messages for the DataFill operation. The request carries a
' policy Image and a criteria object; the response returns an Image and an integer TestCaseNumber.
' Each data contract travels inside its Request or Response message contract through the generic
' base classes. Every member is omitted from the wire while it holds its default, so Nothing
' objects and a zero number are simply not sent.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.DataFill

	''' <summary>
	''' RequestData class for DataFill call
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

	#Region " Private Members "

        ''' <summary>
        ''' Both request members carry EmitDefaultValue False, so a Nothing Image or Criteria is
        ''' left out of the message and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Diamond.Common.Objects.Policy.Image

        ''' <summary>
        ''' Unlike Image, the criteria type is referenced without a namespace qualifier, so it
        ''' resolves through this project's own namespaces and imports.
        ''' </summary>
        <DataMember(Name:="Criteria", EmitDefaultValue:=False)>
        Private m_Criteria As ChoicePointDataFillCriteria

#End Region

	#Region " Public Properties "

        Public Property Image() As Diamond.Common.Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.Image)
                m_Image = value
            End Set
        End Property

        Public Property Criteria() As ChoicePointDataFillCriteria
            Get
                Return m_Criteria
            End Get
            Set(ByVal value As ChoicePointDataFillCriteria)
                m_Criteria = value
            End Set
		End Property

#End Region

	End Class

	''' <summary>
	''' ResponseData class for DataFill call
	''' </summary>
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Private Members "
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Diamond.Common.Objects.Policy.Image

        ''' <summary>
        ''' A TestCaseNumber of 0 is not written and reads back as 0, the same as if it had never
        ''' been set.
        ''' </summary>
        <DataMember(Name:="TestCaseNumber", EmitDefaultValue:=False)>
		Private m_TestCaseNumber As Integer

		#End Region

		#Region " Public Properties "
		Public Property Image() As Diamond.Common.Objects.Policy.Image
            Get
                Return Me.m_Image
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.Image)
                Me.m_Image = value
            End Set
        End Property

        ''' <summary>
        ''' The result of the Filling service.
        ''' </summary>
        Public Property TestCaseNumber As Integer
            Get
                Return Me.m_TestCaseNumber
            End Get
            Set(ByVal value As Integer)
                Me.m_TestCaseNumber = value
            End Set
        End Property

		#End Region
	End Class

	''' <summary>
	''' DataFill object
	''' </summary>
    <MessageContract(WrapperName:="DataFill.Request")>
    Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' Data Fill object
	''' </summary>
    <MessageContract(WrapperName:="DataFill.Response")>
    Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
