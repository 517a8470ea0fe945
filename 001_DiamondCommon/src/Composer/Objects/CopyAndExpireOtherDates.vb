' Pairs a field name and its display name with three component dates, all set at once by the
' constructor. Each assignment there goes through the property setters and so through
' SetFieldValue with True as its last argument.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.PropertyHelper
Imports Ralrolor.RuleEngine.Common

Namespace Composer.Objects
    '''<summary>
    ''' Object includes field to be expired on copy, plus 3 dates to be used.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CopyAndExpireOtherDates
        Inherits InsObject

        <DataMember(EmitDefaultValue:=False, Name:="FieldName")>
        Protected m_FieldName As String

        <DataMember(EmitDefaultValue:=False, Name:="DisplayName")>
        Protected m_DisplayName As String

        ''' <summary>
        ''' These are plain DateTime, not Nullable, so an unset date is DateTime.MinValue. With
        ''' EmitDefaultValue:=False a MinValue date is left out of the output and reads back as
        ''' MinValue, so it still round-trips.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="FirstComponentDate")>
        Protected m_FirstComponentDate As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="SecondComponentDate")>
        Protected m_SecondComponentDate As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="ThirdComponentDate")>
        Protected m_ThirdComponentDate As DateTime

        Public Property FieldName As String
            Get
                Return m_FieldName
            End Get
            Set(value As String)
                SetFieldValue(m_FieldName, value, "FieldName", True)
            End Set
        End Property

        Public Property DisplayName As String
            Get
                Return m_DisplayName
            End Get
            Set(value As String)
                SetFieldValue(m_DisplayName, value, "DisplayName", True)
            End Set
        End Property

        Public Property FirstComponentDate As Date
            Get
                Return m_FirstComponentDate
            End Get
            Set(value As Date)
                SetFieldValue(m_FirstComponentDate, value, "FirstComponentDate", True)
            End Set
        End Property


        Public Property SecondComponentDate As Date
            Get
                Return m_SecondComponentDate
            End Get
            Set(value As Date)
                SetFieldValue(m_SecondComponentDate, value, "SecondComponentDate", True)
            End Set
        End Property

        Public Property ThirdComponentDate As Date
            Get
                Return m_ThirdComponentDate
            End Get
            Set(value As Date)
                SetFieldValue(m_ThirdComponentDate, value, "ThirdComponentDate", True)
            End Set
        End Property


        ''' <summary>
        ''' Stores the three dates exactly as given. Nothing here checks their order or whether they
        ''' differ, so any comparison between them is left to the code that uses this object.
        ''' </summary>
        Sub New(ByVal fieldName As String, ByVal displayName As String, ByVal firstComponentDate As DateTime, ByVal secondComponentDate As DateTime, ByVal thirdComponentDate As DateTime)
            Me.FieldName = fieldName
            Me.DisplayName = displayName
            Me.FirstComponentDate = firstComponentDate
            Me.SecondComponentDate = secondComponentDate
            Me.ThirdComponentDate = thirdComponentDate
        End Sub
    End Class
End Namespace
