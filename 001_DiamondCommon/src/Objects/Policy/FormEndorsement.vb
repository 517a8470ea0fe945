Imports System.Runtime.Serialization


Namespace Objects.Policy

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FormEndorsement
        Inherits InsObject

        ' Constructors
#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region


        ' Properties
#Region " Public Properties "
        '========================================================================

        Public Property [Name]() As String
            Get
                Return m_Name
            End Get
            Set(ByVal Value As String)
                ' The string passed here is the property's own name, and every setter in this
                ' class follows the same pattern with its own name and True as the last argument.
                MyBase.SetFieldValue(m_Name, Value, "Name", True)
            End Set
        End Property

        Public Property [Downloaded]() As Boolean
            Get
                Return m_Downloaded
            End Get
            Set(ByVal Value As Boolean)
                ' With EmitDefaultValue:=False on m_Downloaded, a False value is never written,
                ' and a reader that finds the member absent leaves the field at False, so the flag
                ' still round-trips.
                MyBase.SetFieldValue(m_Downloaded, Value, "Downloaded", True)
            End Set
        End Property

        Public Property [Description]() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property

        Public Property [CopyrightType]() As String
            Get
                Return m_CopyrightType
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_CopyrightType, Value, "CopyrightType", True)
            End Set
        End Property

        Public Property [EditionDate]() As InsDateTime
            Get
                Return m_EditionDate
            End Get
            Set(ByVal Value As InsDateTime)
                MyBase.SetFieldValue(m_EditionDate, Value, "EditionDate", True)
            End Set
        End Property

        Public Property [Number]() As String
            Get
                Return m_Number
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_Number, Value, "Number", True)
            End Set
        End Property

        Public Property [CopyrightCode]() As String
            Get
                Return m_CopyrightCode
            End Get
            Set(ByVal Value As String)
                MyBase.SetFieldValue(m_CopyrightCode, Value, "CopyrightCode", True)
            End Set
        End Property


#End Region


        ' Members
#Region " Protected and Friend Members "
        '========================================================================


        ' Data
#Region " Data "
        ''' <summary>
        ''' Strings start as String.Empty, so getters on a newly constructed object never return
        ''' Nothing; the callbacks below keep that true across serialization.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)> Protected m_Name As String = String.Empty
        <DataMember(Name:="Downloaded", EmitDefaultValue:=False)> Protected m_Downloaded As Boolean
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
        <DataMember(Name:="CopyrightType", EmitDefaultValue:=False)> Protected m_CopyrightType As String = String.Empty
        ''' <summary>
        ''' m_EditionDate has no initializer. The callbacks switch it between its empty and nothing
        ''' states through IsEmpty, SetToNothing, IsNothing and SetToEmpty rather than replacing it.
        ''' </summary>
        <DataMember(Name:="EditionDate", EmitDefaultValue:=False)> Protected m_EditionDate As InsDateTime
        <DataMember(Name:="Number", EmitDefaultValue:=False)> Protected m_Number As String = String.Empty
        <DataMember(Name:="CopyrightCode", EmitDefaultValue:=False)> Protected m_CopyrightCode As String = String.Empty
#End Region

        ' Serilization
#Region " Serialization "
        ''' <summary>
        ''' Runs before the serializer reads the fields. String.IsNullOrWhiteSpace catches Nothing,
        ''' "" and whitespace-only text alike, so a Name of "   " becomes Nothing and is omitted
        ''' instead of being written as spaces.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_Name)) Then
                m_Name = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_Description)) Then
                m_Description = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_CopyrightType)) Then
                m_CopyrightType = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_Number)) Then
                m_Number = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_CopyrightCode)) Then
                m_CopyrightCode = Nothing
            End If
            If (m_EditionDate.IsEmpty) Then
                m_EditionDate.SetToNothing()
            End If
        End Sub
        ''' <summary>
        ''' Undoes the nulling once writing is done so the live object is usable again. Because
        ''' String.Empty is restored rather than the old text, a whitespace-only Description such as
        ''' "  " reads back as "" after any serialization.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (m_Name Is Nothing) Then
                m_Name = String.Empty
            End If
            If (m_Description Is Nothing) Then
                m_Description = String.Empty
            End If
            If (m_CopyrightType Is Nothing) Then
                m_CopyrightType = String.Empty
            End If
            If (m_Number Is Nothing) Then
                m_Number = String.Empty
            End If
            If (m_CopyrightCode Is Nothing) Then
                m_CopyrightCode = String.Empty
            End If
            If (m_EditionDate.IsNothing) Then
                m_EditionDate.SetToEmpty()
            End If
        End Sub
        ''' <summary>
        ''' The data contract serializer creates the object without running field initializers, so a
        ''' member absent from the input leaves its field Nothing. This gives a read object the same
        ''' String.Empty and empty-date defaults a constructed one has.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (m_Name Is Nothing) Then
                m_Name = String.Empty
            End If
            If (m_Description Is Nothing) Then
                m_Description = String.Empty
            End If
            If (m_CopyrightType Is Nothing) Then
                m_CopyrightType = String.Empty
            End If
            If (m_Number Is Nothing) Then
                m_Number = String.Empty
            End If
            If (m_CopyrightCode Is Nothing) Then
                m_CopyrightCode = String.Empty
            End If
            If (m_EditionDate.IsNothing) Then
                m_EditionDate.SetToEmpty()
            End If
        End Sub
#End Region

#End Region

    End Class

End Namespace
