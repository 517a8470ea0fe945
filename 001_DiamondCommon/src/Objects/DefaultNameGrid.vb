' Holds a Name, a policy holder type string and a key as a data-contract serializable insurance
' object. The Name getter creates and stores an empty Name when none is present, so reading it
' never returns Nothing, while the other two properties read and write their fields directly.
' Members marked EmitDefaultValue False are left out of serialized output only while their field
' is still Nothing.
Imports System.Runtime.Serialization

Namespace Objects
<Serializable>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class DefaultNameGrid
    Inherits InsObject

    <DataMember(Name:="Name", EmitDefaultValue:=False)>
    Protected m_Name As Name
    <DataMember(Name:="PolicyHolderType", EmitDefaultValue:=False)>
    Protected m_PolicyHolderType As String
    <DataMember(Name:="Key", EmitDefaultValue:=False)>
    Protected m_Key As String

    Public Property Name As Name
        Get
            Dim ld_Result = Me.m_Name
            ' Reading Name when it was never set, or was set to Nothing, stores a new empty Name
            ' in the field. After that read, the field is no longer Nothing, so it is serialized
            ' even though no name data was ever assigned.
            If ld_Result Is Nothing Then
                ld_Result = New Name
                Me.m_Name = ld_Result
            End If
            Return ld_Result
        End Get
        Set(ByVal aa_Value As Name)
            Me.m_Name = aa_Value
        End Set
    End Property

    Public Property PolicyHolderType As String
        Get
            Return Me.m_PolicyHolderType
        End Get
        Set(value As String)
            Me.m_PolicyHolderType = value
        End Set
    End Property

    Public Property Key As String
        Get
            Return Me.m_Key
        End Get
        Set(ByVal aa_Value As String)
            Me.m_Key = aa_Value
        End Set
    End Property

#Region "Serialization Callback Hooks"
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        '' Called before this object is serialized
    End Sub
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        '' Called after this object is serialized
    End Sub
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        '' Called after this object is deserialized
    End Sub
#End Region
End Class
End Namespace
