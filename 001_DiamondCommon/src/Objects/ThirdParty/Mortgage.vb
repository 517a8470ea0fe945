' Holds a mortgage record's loan number, display name and three integer fields for data contract
' serialization, and sends each setter through the inherited SetFieldValue with True. It defines
' neither IsEmpty nor a Children registry. Its serialization hooks handle only the two strings:
' blank values become Nothing before writing and return to String.Empty after writing or reading.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Objects.ThirdParty
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Mortgage
        Inherits InsObject
#Region " Variable Declaration "

        <DataMember(Name:="LoanNumber", EmitDefaultValue:=False)>
        Private m_LoanNumber As String = String.Empty

        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
        Private m_DisplayName As String = String.Empty

        ''' <summary>
        ''' The integers need no hook. A 0 is their default, so EmitDefaultValue:=False omits it,
        ''' and a member missing from the input deserializes to 0, the same value a new instance
        ''' starts with.
        ''' </summary>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
        Private m_LocationNum As Integer

        <DataMember(Name:="NameId", EmitDefaultValue:=False)>
        Private m_NameId As Integer

        <DataMember(Name:="AdditionalInterestNum", EmitDefaultValue:=False)>
        Private m_AdditionalInterestNum As Integer

#End Region
#Region " Constructor "
        Public Sub New()
            ' Do not call ResetIsChanged in constructor. Should be done at Let.
        End Sub 'New
#End Region
#Region " Public Properties"

        Public Property [LoanNumber]() As String
            Get
                Return m_LoanNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_LoanNumber, Value, "LoanNumber", True)
            End Set
        End Property

        Public Property [DisplayName]() As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_DisplayName, Value, "DisplayName", True)
            End Set
        End Property

        Public Property [LocationNum]() As Integer
            Get
                Return m_LocationNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_LocationNum, Value, "LocationNum", True)
            End Set
        End Property

        Public Property [NameId]() As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_NameId, Value, "NameId", True)
            End Set
        End Property

        Public Property [AdditionalInterestNum]() As Integer
            Get
                Return m_AdditionalInterestNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AdditionalInterestNum, Value, "AdditionalInterestNum", True)
            End Set
        End Property


#End Region
#Region " Serialization Hook Methods "
        ''' <summary>
        ''' Runs before writing. A null, empty or whitespace-only LoanNumber or DisplayName becomes
        ''' Nothing so it is left out; a DisplayName of " ", for example, produces no DisplayName
        ''' element.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Serializing nothing even though the default value is not nothing.
            If String.IsNullOrWhiteSpace(m_LoanNumber) Then m_LoanNumber = Nothing
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
        End Sub
        ''' <summary>
        ''' Puts String.Empty back into either string left as Nothing after writing. A
        ''' whitespace-only value therefore comes back as String.Empty, not its earlier text.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            'Serializing nothing even though the default value is not nothing.
            If m_LoanNumber Is Nothing Then m_LoanNumber = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
        End Sub
        ''' <summary>
        ''' After reading, a string absent from the input is Nothing because the serializer skips
        ''' field initializers. It is reset to String.Empty to match a freshly constructed instance.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            'Deserialization of nothing should give back the default value. So, setting nothing explicit to default.
            If m_LoanNumber Is Nothing Then m_LoanNumber = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
        End Sub


#End Region
#Region " Derived "
#Region " Children "

#End Region
#End Region
    End Class 'Mortgage
End Namespace
