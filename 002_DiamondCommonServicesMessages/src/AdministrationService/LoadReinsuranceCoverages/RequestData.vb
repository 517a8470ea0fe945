Namespace AdministrationService.LoadReinsuranceCoverages
	
	''' <summary>
	''' Three filter IDs. Each one is omitted when 0 and reads back as 0.
	''' </summary>
	<System.Runtime.Serialization.DataContractAttribute()> _
	Public Class RequestData
		Inherits RequestDataBase
		
		''' <summary>
		''' The name is spelled CompanyId on the wire. Because it is set explicitly, renaming the
		''' field does not change the message.
		''' </summary>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="CompanyId", EmitDefaultValue:=False)>
		Private m_CompanyId As System.Int32
		Public Property CompanyId() As System.Int32
			Get
				Return m_CompanyId
			End Get
			Set
				' Set with no parameter list uses Visual Basic's implicit Value parameter, typed
				' as Int32.
				m_CompanyId = Value
			End Set
		End Property
		
		<System.Runtime.Serialization.DataMemberAttribute(Name:="StateId", EmitDefaultValue:=False)>
		Private m_StateId As System.Int32
		Public Property StateId() As System.Int32
			Get
				Return m_StateId
			End Get
			Set
				m_StateId = Value
			End Set
		End Property
		
		''' <summary>
		''' LobId follows the same rule as the other two: unset and 0 look the same to the receiver.
		''' </summary>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="LobId", EmitDefaultValue:=False)>
		Private m_LobId As System.Int32
		Public Property LobId() As System.Int32
			Get
				Return m_LobId
			End Get
			Set
				m_LobId = Value
			End Set
		End Property
	End Class
	
End Namespace
