' Holds a single pair of strings, an id and a value, both starting as String.Empty. The setters
' call the generic SetFieldValue(Of String) under the property name. The three callbacks null
' blank values before a write and put String.Empty back after a write or a read.
Imports System.Runtime.Serialization

Namespace Objects.Administration

#Region "LoadComBankAccount"

    ''' <summary>
    ''' The class carries Serializable but no DataContract attribute, unlike the other
    ''' administration objects that mark their fields with DataMember.
    ''' </summary>
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1035:ICollectionImplementationsHaveStronglyTypedMembers"), Serializable()>
    Public Class LoadComBankAccount
        Inherits InsObject

        ''' <summary>
        ''' Declared with Dim, so the field is Private and a subclass cannot reach it, unlike the
        ''' Protected fields elsewhere; its contract name Id differs from the field name m_rId.
        ''' </summary>
        <DataMember(Name:="Id", EmitDefaultValue:=False)>
        Dim m_rId As String = String.Empty

        <DataMember(Name:="Value", EmitDefaultValue:=False)>
        Dim m_Value As String = String.Empty


        Public Property Id() As String
            Get
                Return Me.m_rId
            End Get

            Set(value As String)
                Me.SetFieldValue(Of String)(m_rId, value, "Id")
            End Set
        End Property


        Public Property Value() As String
            Get
                Return Me.m_Value
            End Get

            Set(value As String)
                Me.SetFieldValue(Of String)(m_Value, value, "Value")
            End Set
        End Property

#Region "Serialization"

        ''' <summary>
        ''' For example, an Id of "  " becomes Nothing here while a Value of "abc" is kept as it is.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_rId) Then
                Me.m_rId = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_Value) Then
                Me.m_Value = Nothing
            End If

        End Sub


        ''' <summary>
        ''' After the write, an Id nulled above comes back as "" rather than as its original spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If IsNothing(Me.m_rId) Then
                Me.m_rId = String.Empty
            End If

            If IsNothing(Me.m_Value) Then
                Me.m_Value = String.Empty
            End If
        End Sub


        ''' <summary>
        ''' Runs after a read and replaces a null Id or a null Value with "".
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If IsNothing(Me.m_rId) Then
                Me.m_rId = String.Empty
            End If

            If IsNothing(Me.m_Value) Then
                Me.m_Value = String.Empty
            End If
        End Sub

#End Region

    End Class

#End Region


End Namespace
