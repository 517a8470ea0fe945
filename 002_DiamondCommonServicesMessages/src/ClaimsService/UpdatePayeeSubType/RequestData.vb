' Request data for updating a payee sub type: ids for the sub type and business type, two YesNo
' flags and a description string. Its serialization callbacks keep the description out of the
' message when it is blank. They also ensure code on either side sees String.Empty rather than
' Nothing.
Namespace ClaimsService.UpdatePayeeSubType
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <System.Runtime.Serialization.DataMember(Name:="SubTypeId", EmitDefaultValue:=False)> _
        Private m_SubTypeId As Long   '~ Sub Type Id

        <System.Runtime.Serialization.DataMember(Name:="BusinessTypeId", EmitDefaultValue:=False)> _
        Private m_BusinessTypeId As Long   '~ BusinessType Id

        ''' <summary>
        ''' A YesNo member with EmitDefaultValue False is left out when it equals the enum's zero
        ''' value, whatever that value is named; the same holds for Reportable.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Vendor", EmitDefaultValue:=False)> _
        Private m_Vendor As Common.Enums.YesNo '~ True/False

        <System.Runtime.Serialization.DataMember(Name:="Reportable", EmitDefaultValue:=False)> _
        Private m_Reportable As Common.Enums.YesNo '~ True/False

        ''' <summary>
        ''' This is the only reference-type field here, and the three callbacks at the end of the
        ''' class handle its Nothing-versus-empty cases.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SubTypeDscr", EmitDefaultValue:=False)> _
        Private m_SubTypeDscr As String  '~ Sub Type Description

        Public Property SubTypeId() As Long   '~ SubTypeId
            Get
                Return m_SubTypeId
            End Get
            Set(ByVal value As Long)
                m_SubTypeId = value
            End Set
        End Property

        Public Property BusinessTypeId() As Long   '~ BusinessType Id
            Get
                Return m_BusinessTypeId
            End Get
            Set(ByVal value As Long)
                m_BusinessTypeId = value
            End Set
        End Property

        Public Property Vendor() As Common.Enums.YesNo '~ True/False'
            Get
                Return m_Vendor
            End Get
            Set(ByVal value As Common.Enums.YesNo)
                m_Vendor = value
            End Set
        End Property

        Public Property Reportable() As Common.Enums.YesNo '~ True/False'
            Get
                Return m_Reportable
            End Get
            Set(ByVal value As Common.Enums.YesNo)
                m_Reportable = value
            End Set
        End Property

        Public Property SubTypeDscr() As String     '~ Sub Type Description
            Get
                Return m_SubTypeDscr
            End Get
            Set(ByVal value As String)
                m_SubTypeDscr = value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before serialization. A description that is Nothing, empty or whitespace-only
        ''' becomes Nothing, so EmitDefaultValue False drops it from the message; for example, "   "
        ''' is not sent at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_SubTypeDscr) Then
                m_SubTypeDscr = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after serialization and turns the Nothing set before it into String.Empty, so the
        ''' sender's object never keeps Nothing. A value such as "   " therefore comes back as an
        ''' empty string, not its original spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_SubTypeDscr Is Nothing Then
                m_SubTypeDscr = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' On the receiving side a missing SubTypeDscr element leaves the field Nothing; this
        ''' replaces it with String.Empty so readers need no Nothing check.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_SubTypeDscr Is Nothing Then
                m_SubTypeDscr = String.Empty
            End If
        End Sub

    End Class
End Namespace
