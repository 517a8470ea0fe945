' Looks up data by a field name, a field value and a lookup type id, and returns collections of
' NAICS types and SIC types. Request and Response wrap the DataContract bodies through RequestBase
' and ResponseBase. After the request has been serialized or deserialized, its two strings are not
' Nothing. OnSerializing turns blank strings into Nothing so that EmitDefaultValue False drops
' them; OnSerialized puts String.Empty back on the sender; and OnDeserialized fills missing
' strings with String.Empty on the receiver.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.GetNAICSData
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        <DataMember(Name:="Fieldname", EmitDefaultValue:=False)> _
        Private m_Fieldname As String
        Public Property Fieldname As String
            Get
                Return m_Fieldname
            End Get
            Set(ByVal Value As String)
                m_Fieldname = Value
            End Set
        End Property

        <DataMember(Name:="Fieldvalue", EmitDefaultValue:=False)> _
        Private m_Fieldvalue As String
        Public Property Fieldvalue As String
            Get
                Return m_Fieldvalue
            End Get
            Set(ByVal Value As String)
                m_Fieldvalue = Value
            End Set
        End Property

        ''' <summary>
        ''' A lookup type id of 0 is omitted and read back as 0.
        ''' </summary>
        <DataMember(Name:="LookupTypeId", EmitDefaultValue:=False)> _
        Private m_LookupTypeId As Integer
        Public Property LookupTypeId As Integer
            Get
                Return m_LookupTypeId
            End Get
            Set(ByVal Value As Integer)
                m_LookupTypeId = Value
            End Set
        End Property

        <OnSerializing()> _
            Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: with Fieldname "  " and Fieldvalue "123", the name becomes Nothing and is
            ' not written, while the value is sent unchanged.
            If (String.IsNullOrWhiteSpace(m_Fieldname)) Then m_Fieldname = Nothing
            If (String.IsNullOrWhiteSpace(m_Fieldvalue)) Then m_Fieldvalue = Nothing
        End Sub

        <OnSerialized()> _
            Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the sender's fields after writing. In the example above, Fieldname is now
            ' String.Empty instead of its original spaces.
            If (m_Fieldname Is Nothing) Then m_Fieldname = String.Empty
            If (m_Fieldvalue Is Nothing) Then m_Fieldvalue = String.Empty
        End Sub

        <OnDeserialized()> _
            Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A receiver that gets no Fieldname or Fieldvalue element sees String.Empty in these
            ' fields, not Nothing.
            If (m_Fieldname Is Nothing) Then m_Fieldname = String.Empty
            If (m_Fieldvalue Is Nothing) Then m_Fieldvalue = String.Empty
        End Sub
    End Class

    <DataContract, KnownType(GetType(Diamond.Common.StaticDataManager.Objects.SystemData.NAICSType))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="NAICSTypes", EmitDefaultValue:=False)> _
            Private m_NAICSTypes As Objects.InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.NAICSType)
        Public Property NAICSTypes As Objects.InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.NAICSType)
            Get
                Return m_NAICSTypes
            End Get
            Set(ByVal Value As Objects.InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.NAICSType))
                m_NAICSTypes = Value
            End Set
        End Property

        ''' <summary>
        ''' Both collections are left out when Nothing. Unlike the request strings, they get no
        ''' default after deserialization, so a missing element leaves the property Nothing.
        ''' </summary>
        <DataMember(Name:="SICTypes", EmitDefaultValue:=False)> _
            Private m_SICTypes As Objects.InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.SICType)
        Public Property SICTypes As Objects.InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.SICType)
            Get
                Return m_SICTypes
            End Get
            Set(ByVal Value As Objects.InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.SICType))
                m_SICTypes = Value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    <MessageContract(WrapperName:="GetNAICSData.Request")> _
      Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetNAICSData.Response")> _
      Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
