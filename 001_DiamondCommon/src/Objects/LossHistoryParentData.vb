' Carries one entry of loss-history parent data, a unit number, a display name and a date of
' birth, as a data-contract object with no column mapping attributes. Setters go through the
' inherited SetFieldValue, and the three serialization hooks drop blank strings from the output,
' then turn Nothing back into String.Empty after writing and after loading.
Imports System.Runtime.Serialization

Namespace Objects
Namespace Policy

<Serializable(), DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")>
Public Class LossHistoryParentData
	Inherits InsObject

#Region " Member Fields "

    ''' <summary>
    ''' Integer with EmitDefaultValue:=False: a unit number of 0 is not written and reads back as 0.
    ''' </summary>
    <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
    Protected m_UnitNum As Integer

	<DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
	Protected m_DisplayName As String = String.Empty

	''' <summary>
	''' The date of birth is kept as a plain string, so no date parsing or range check happens here;
	''' an unset value is String.Empty.
	''' </summary>
	<DataMember(Name:="DateOfBirth", EmitDefaultValue:=False)>
	Protected m_DateOfBirth As String = String.Empty

#End Region

#Region " Object Properties "

    Public Property UnitNum As Integer
        Get
            Return m_UnitNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_UnitNum, value, "UnitNum", True)
        End Set
    End Property

	Public Property DisplayName As String
		Get
			Return m_DisplayName
		End Get
		Set(ByVal value As String)
            SetFieldValue(m_DisplayName, value, "DisplayName", True)
		End Set
	End Property

	Public Property DateOfBirth As String
		Get
			Return m_DateOfBirth
		End Get
		Set(ByVal value As String)
            SetFieldValue(m_DateOfBirth, value, "DateOfBirth", True)
        End Set
	End Property

#End Region

#Region " Serialization "

    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
        If String.IsNullOrWhiteSpace(m_DateOfBirth) Then m_DateOfBirth = Nothing
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
        If m_DateOfBirth Is Nothing Then m_DateOfBirth = String.Empty
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
        If m_DateOfBirth Is Nothing Then m_DateOfBirth = String.Empty
    End Sub

#End Region

End Class

End Namespace
End Namespace
