' Holds one PolicyInformation child for data-contract serialization. The PolicyInfo getter creates
' an empty child on first read, so IsEmpty reads the field directly instead. The Children registry
' exposes that same getter and setter under the name "PolicyInfo".
Imports System.Runtime.Serialization
Imports Newtonsoft.Json

Namespace Objects.ThirdParty
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PolicyInformationSection
        Inherits InsObject

#Region "Constructor"
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

        Public Function IsEmpty() As Boolean
            ' Reading the field rather than the property avoids creating a child; a missing child
            ' and an empty child both count as empty.
            If m_PolicyInfo IsNot Nothing AndAlso m_PolicyInfo.IsEmpty = False Then Return False
            Return True
        End Function
#Region "Private Properties"
        
        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing field is left out of the serialized output.
        ''' </summary>
        <DataMember(Name:="PolicyInfo", EmitDefaultValue:=False)> _
        Protected m_PolicyInfo As PolicyInformation

#End Region

#Region "Public Properties"

        Public Property PolicyInfo() As PolicyInformation
            Get
                If m_PolicyInfo Is Nothing Then
                    m_PolicyInfo = New PolicyInformation()
                    ' The change flag is reset so that a child created by a plain read starts out
                    ' flagged as unchanged.
                    m_PolicyInfo.ResetIsChanged()
                End If
                Return m_PolicyInfo
            End Get
            Set
                Me.SetFieldValue(Of PolicyInformation)(m_PolicyInfo, Value, "PolicyInfo", False)
            End Set
        End Property


#End Region

#Region "Management Classes Method's for Child Properties"
        ' *** Exclude Child Managment Classes from Serialization. ***
        <NonSerialized()> _
        Private m_Children As Children(Of PolicyInformationSection)

        ' *** Override Access to Child Collections ***
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    ' The registry is built once, on first access, on top of the base class's
                    ' Children.
                    m_Children = New Children(Of PolicyInformationSection)(MyBase.Children)
                    ' The accessors go through the property, so a get through the registry may
                    ' create the child, and a set goes through SetFieldValue.
                    m_Children.Add(Of PolicyInformation)("PolicyInfo", Function(x) x.PolicyInfo, Sub(x, y) x.PolicyInfo = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

    End Class
End Namespace
