Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.LoadForSuspenseAccountAdjustment
''' <summary>
''' LoadForSuspenseAccountAdjustment Response
''' </summary>
<MessageContract(WrapperName:="LoadForSuspenseAccountAdjustment.Response")> _
Public Class Response
	Inherits ResponseBase(Of ResponseData)

End Class
''' <summary>
''' LoadForSuspenseAccountAdjustment Response Data
''' </summary>
<DataContract()> _
<KnownType(GetType(Objects.Name))> _
Public Class ResponseData
	Inherits ResponseDataBase

	' ***********************************************
	' * Data Contract Member Variables
	' ***********************************************
	<DataMember(Name:="Name", EmitDefaultValue:=False)> _
	Private m_Name As Objects.Name

	' ***********************************************
	' * Public Properties The Service Contract can Use
	' ***********************************************
	Public Property Name() As Objects.Name
		Get
			' Returns Nothing when the reply omits the name, because no default object is made on
			' read or in a constructor.
			Return m_Name
		End Get
		Set(ByVal value As Objects.Name)
			m_Name = value
		End Set
	End Property
End Class
End Namespace
