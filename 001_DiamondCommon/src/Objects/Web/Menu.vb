Imports System.Runtime.Serialization

Namespace Objects.Web

    ''' <summary>
    ''' A site's menu: how it opens, closes and fades. Its items are MenuItem records that carry
    ''' its MenuId.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Menu
        Inherits InsObject

        ''' <summary>
        ''' With EmitDefaultValue False, a zero Integer, a False Boolean and a Nothing String or
        ''' Byte() are all left out when serializing. Any member that is absent on reading keeps its
        ''' type default.
        ''' </summary>
        <DataMember(Name:="MenuId", EmitDefaultValue:=False)> Protected m_MenuId As Integer
        ''' <summary>
        ''' Unlike the VIN in the vehicle report, Description and OnClientClick have no initializer,
        ''' so they start as Nothing.
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        <DataMember(Name:="MenuWidth", EmitDefaultValue:=False)> Protected m_MenuWidth As Integer
        <DataMember(Name:="FadeInTime", EmitDefaultValue:=False)> Protected m_FadeInTime As Integer
        <DataMember(Name:="FadeOutTime", EmitDefaultValue:=False)> Protected m_FadeOutTime As Integer
        ''' <summary>
        ''' OpenOnClick and CloseOnMouseOut default to False, and a False value is never written
        ''' out.
        ''' </summary>
        <DataMember(Name:="OpenOnClick", EmitDefaultValue:=False)> Protected m_OpenOnClick As Boolean
        <DataMember(Name:="CloseOnMouseOut", EmitDefaultValue:=False)> Protected m_CloseOnMouseOut As Boolean
        <DataMember(Name:="CloseAfter", EmitDefaultValue:=False)> Protected m_CloseAfter As Integer
        <DataMember(Name:="BackgroundImage", EmitDefaultValue:=False)> Protected m_BackgroundImage As Byte()
        <DataMember(Name:="OnClientClick", EmitDefaultValue:=False)> Protected m_OnClientClick As String

        Public Property MenuId As Integer
            Get
                Return m_MenuId
            End Get
            Set(value As Integer)
                ' Every setter hands the field to the base class's SetFieldValue2 by reference,
                ' with no property name, instead of assigning it directly.
                SetFieldValue2(m_MenuId, value)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue2(m_Description, value)
            End Set
        End Property

        Public Property MenuWidth As Integer
            Get
                Return m_MenuWidth
            End Get
            Set(value As Integer)
                SetFieldValue2(m_MenuWidth, value)
            End Set
        End Property

        Public Property FadeInTime As Integer
            Get
                Return m_FadeInTime
            End Get
            Set(value As Integer)
                SetFieldValue2(m_FadeInTime, value)
            End Set
        End Property

        Public Property FadeOutTime As Integer
            Get
                Return m_FadeOutTime
            End Get
            Set(value As Integer)
                SetFieldValue2(m_FadeOutTime, value)
            End Set
        End Property

        Public Property OpenOnClick As Boolean
            Get
                Return m_OpenOnClick
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_OpenOnClick, value)
            End Set
        End Property

        Public Property CloseOnMouseOut As Boolean
            Get
                Return m_CloseOnMouseOut
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_CloseOnMouseOut, value)
            End Set
        End Property

        Public Property CloseAfter As Integer
            Get
                Return m_CloseAfter
            End Get
            Set(value As Integer)
                SetFieldValue2(m_CloseAfter, value)
            End Set
        End Property

        Public Property BackgroundImage As Byte()
            Get
                ' Returns the stored array itself, so changes made to its elements do not pass
                ' through SetFieldValue2.
                Return m_BackgroundImage
            End Get
            Set(value As Byte())
                ' Replacing the whole array goes through SetFieldValue2; setting Nothing leaves
                ' the member out of the serialized form.
                SetFieldValue2(m_BackgroundImage, value)
            End Set
        End Property

        Public Property OnClientClick As String
            Get
                ' May return Nothing, because no default is assigned and an omitted member
                ' deserializes as Nothing.
                Return m_OnClientClick
            End Get
            Set(value As String)
                ' Goes through SetFieldValue2 like every other property of this class.
                SetFieldValue2(m_OnClientClick, value)
            End Set
        End Property

    End Class
End Namespace
