Imports System

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Composer.Objects.RuleEngine

#Region "StatusType"

    ''' <summary>
    ''' Holds one id and a Description; only the Description needs the blank handling below.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class StatusType

        Inherits InsObject

#Region " Public Members "
        ''' <summary>
        ''' EmitDefaultValue False leaves an id of 0 out of the written data, and a reader that
        ''' finds no StatusTypeId keeps 0.
        ''' </summary>
        <DataMember(Name:="StatusTypeId", EmitDefaultValue:=False), DataField("statustype_id")>
        Protected m_StatusTypeId As Int32

        ''' <summary>
        ''' EmitDefaultValue False drops the member when it is Nothing, which the serializing hook
        ''' below relies on to omit blank descriptions.
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("dscr")>
        Protected m_Description As String
#End Region

#Region " Public Properties "

        Public Property StatusTypeId() As Int32
            Get
                Return Me.m_StatusTypeId
            End Get
            Set(ByVal Value As Int32)
                Me.m_StatusTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' The setter stores Nothing or whitespace unchanged; blanks are normalized only around
        ''' serialization.
        ''' </summary>
        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                Me.m_Description = Value
            End Set
        End Property

#End Region

#Region " Public Methods "
#End Region

#Region " Constructors "
#End Region

#Region " Event Handlers "
#End Region

#Region " Private Methods "
#End Region

#Region " Security Entitlements "
#End Region

#Region " DataContract EmitNullStrings "

        ''' <summary>
        ''' IsNullOrWhiteSpace covers Nothing, "" and "   " alike, so each of them is written as an
        ''' absent member.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' A whitespace-only Description is sent as absent.
            If (String.IsNullOrWhiteSpace(Me.m_Description)) Then
                Me.m_Description = Nothing
            End If

        End Sub

        ''' <summary>
        ''' The original text is not restored: a Description of "  " ends up as String.Empty on the
        ''' sender after one write.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            ' Leaves the sender with String.Empty, never Nothing, once writing ends.
            If (Me.m_Description Is Nothing) Then
                Me.m_Description = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Only Nothing is replaced, so a whitespace Description that arrives on the wire is kept
        ''' as received.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' Absent Description reads as Nothing and is set to String.Empty here.
            If (Me.m_Description Is Nothing) Then
                Me.m_Description = String.Empty
            End If

        End Sub

#End Region
    End Class
#End Region

End Namespace
