' Records viewed status for a print item identified by a GUID string, using integer values named
' ViewedInsured, ViewedAgency and ViewedAI, and returns a Success flag. The request's PrintGUID
' passes through serializer callbacks. Blank text becomes Nothing before writing so it is omitted,
' and String.Empty is put back after writing and after reading. The field is therefore not Nothing
' once a callback has run.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PrintingService.UpdateViewedStatus

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False, Name:="PrintGUID")>
        Private m_PrintGUID As String

        Public Property PrintGUID As String
            Get
                Return Me.m_PrintGUID
            End Get
            Set(ByVal value As String)
                Me.m_PrintGUID = value
            End Set
        End Property

        ''' <summary>
        ''' These are Integers, not Booleans. Any nonzero value is sent, while 0 is omitted and read
        ''' back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ViewedInsured")>
        Private m_ViewedInsured As Integer

        Public Property ViewedInsured As Integer
            Get
                Return Me.m_ViewedInsured
            End Get
            Set(ByVal value As Integer)
                Me.m_ViewedInsured = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="ViewedAgency")>
        Private m_ViewedAgency As Integer

        Public Property ViewedAgency As Integer
            Get
                Return Me.m_ViewedAgency
            End Get
            Set(ByVal value As Integer)
                Me.m_ViewedAgency = value
            End Set
        End Property

        ''' <summary>
        ''' Like the other two viewed values, 0 here is dropped from the message and arrives as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ViewedAI")>
        Private m_ViewedAI As Integer

        Public Property ViewedAI As Integer
            Get
                Return Me.m_ViewedAI
            End Get
            Set(ByVal value As Integer)
                Me.m_ViewedAI = value
            End Set
        End Property

#Region " Serialization Events "

        ''' <summary>
        ''' Example: a PrintGUID of String.Empty or a single tab becomes Nothing here, and the
        ''' PrintGUID element is left out of the message.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_PrintGUID) Then
                Me.m_PrintGUID = Nothing
            End If
        End Sub

        ''' <summary>
        ''' After writing, the field becomes String.Empty again, so any blank value the caller set
        ''' ends up as an empty string.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_PrintGUID Is Nothing Then
                Me.m_PrintGUID = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A message lacking PrintGUID leaves Nothing after reading. Replacing it with String.Empty
        ''' spares consumers a Nothing check.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_PrintGUID Is Nothing Then
                Me.m_PrintGUID = String.Empty
            End If
        End Sub

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Success has no serializer callbacks. False is omitted and read back as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="UpdateViewedStatus.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub
    End Class

    <MessageContract(WrapperName:="UpdateViewedStatus.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub
    End Class

End Namespace
