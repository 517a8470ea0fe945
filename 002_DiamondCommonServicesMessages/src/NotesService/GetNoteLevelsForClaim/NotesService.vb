' Defines the request and response contracts for fetching the note levels of a claim. The request
' carries a claim control id and three Boolean filters, and the response returns a collection of
' DataItem rows, each made of a key and two display columns. DataItem's string getters never
' return Nothing, and DisplayText joins both columns when the second one has text. Its
' serialization callbacks drop blank strings from the message and set them back to empty strings
' afterwards.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace NotesService.GetNoteLevelsForClaim

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Members "

        ''' <summary>
        ''' A ClaimControlId of 0 and each False flag are left out of the message and read back as
        ''' the defaults.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ShowForAdd", EmitDefaultValue:=False)>
        Private m_ShowForAdd As Boolean

        <DataMember(Name:="ShowForFilter", EmitDefaultValue:=False)>
        Private m_ShowForFilter As Boolean

        <DataMember(Name:="HideTransactions", EmitDefaultValue:=False)>
        Private m_HideTransactions As Boolean

#End Region

#Region " Public Methods "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ShowForAdd() As Boolean
            Get
                Return m_ShowForAdd
            End Get
            Set(value As Boolean)
                m_ShowForAdd = value
            End Set
        End Property

        Public Property ShowForFilter() As Boolean
            Get
                Return m_ShowForFilter
            End Get
            Set(value As Boolean)
                m_ShowForFilter = value
            End Set
        End Property

        Public Property HideTransactions() As Boolean
            Get
                Return m_HideTransactions
            End Get
            Set(value As Boolean)
                m_HideTransactions = value
            End Set
        End Property

#End Region

    End Class

    <Serializable()>
    <DataContract()>
    Public Class DataItem
        Inherits InsObject

#Region " Private Members "

        ''' <summary>
        ''' The wire name "combokey" and the DataField name "ComboKey" differ in case, and for the
        ''' two columns the casing is reversed. Each attribute carries its own name, so changing one
        ''' does not change the other.
        ''' </summary>
        <DataMember(Name:="combokey", EmitDefaultValue:=False)>
        <DataField("ComboKey")>
        Private m_ComboKey As String

        <DataMember(Name:="ComboColumn1", EmitDefaultValue:=False)>
        <DataField("combocolumn1")>
        Private m_ComboColumn1 As String

        <DataMember(Name:="ComboColumn2", EmitDefaultValue:=False)>
        <DataField("combocolumn2")>
        Private m_ComboColumn2 As String

#End Region

#Region " Public Methods "

        Public Property ComboKey() As String
            Get
                ' Replaces Nothing with an empty string in the field itself, so reading the
                ' property also changes the stored value.
                If m_ComboKey Is Nothing Then m_ComboKey = String.Empty
                Return m_ComboKey
            End Get
            Set(value As String)
                m_ComboKey = value
            End Set
        End Property

        Public Property ComboColumn1() As String
            Get
                If m_ComboColumn1 Is Nothing Then m_ComboColumn1 = String.Empty
                Return m_ComboColumn1
            End Get
            Set(value As String)
                m_ComboColumn1 = value
            End Set
        End Property

        Public Property ComboColumn2() As String
            Get
                If m_ComboColumn2 Is Nothing Then m_ComboColumn2 = String.Empty
                Return m_ComboColumn2
            End Get
            Set(value As String)
                m_ComboColumn2 = value
            End Set
        End Property

        Public ReadOnly Property DisplayText() As String
            Get
                ' The second column counts as blank when it is Nothing or only spaces after Trim,
                ' and then only the first column is shown. For example, ComboColumn2 = "A1" and
                ' ComboColumn1 = "Open" give "A1 - Open", while ComboColumn2 = "  " gives "Open".
                If m_ComboColumn2 IsNot Nothing AndAlso m_ComboColumn2.Trim.Length > 0 Then
                    Return m_ComboColumn2 & " - " & m_ComboColumn1
                Else
                    ' Reads the field rather than the property, so the getter's Nothing-to-empty
                    ' substitution is not applied here.
                    Return m_ComboColumn1
                End If
            End Get
        End Property

        ''' <summary>
        ''' Whitespace-only values become Nothing so that EmitDefaultValue:=False leaves them out.
        ''' OnSerialized then sets them to empty strings, so a value of "  " ends as "" on the
        ''' sender.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ComboKey) Then m_ComboKey = Nothing
            If String.IsNullOrWhiteSpace(m_ComboColumn1) Then m_ComboColumn1 = Nothing
            If String.IsNullOrWhiteSpace(m_ComboColumn2) Then m_ComboColumn2 = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_ComboKey Is Nothing Then m_ComboKey = String.Empty
            If m_ComboColumn1 Is Nothing Then m_ComboColumn1 = String.Empty
            If m_ComboColumn2 Is Nothing Then m_ComboColumn2 = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Omitted columns arrive as Nothing and are set to empty strings here.
            If m_ComboKey Is Nothing Then m_ComboKey = String.Empty
            If m_ComboColumn1 Is Nothing Then m_ComboColumn1 = String.Empty
            If m_ComboColumn2 Is Nothing Then m_ComboColumn2 = String.Empty
        End Sub

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Members "

        <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
        Private m_DataItems As InsCollection(Of DataItem)

#End Region

#Region " Public Methods "

        Public Sub New()
            MyBase.New()
        End Sub

        Public ReadOnly Property DataItems() As InsCollection(Of DataItem)
            Get
                ' Created on first access, so the property never returns Nothing, including on a
                ' deserialized response whose DataItems element was absent, because the
                ' constructor does not create the collection.
                If m_DataItems Is Nothing Then m_DataItems = New InsCollection(Of DataItem)
                Return m_DataItems
            End Get
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

#End Region

    End Class

End Namespace
