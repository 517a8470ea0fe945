' Bundles an agency's current and previous AgencyForm lists with the highest agency form number, a
' PrintEvent and the agency id into one serializable object that is not tied to a table. Only
' PrintEvent is registered in the Children list.
Imports System.Runtime.Serialization

Namespace Objects.Printing
  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  Public Class AgencyFormsDataObject
    Inherits InsObject

#Region " Class Implementation "
    <DataMember(Name:="MaxAgencyFormNum", EmitDefaultValue:=False)>
    Private m_MaxAgencyFormNum As Int32

    <DataMember(Name:="PrintEvent", EmitDefaultValue:=False)>
    Private m_PrintEvent As PrintEvent

    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
    Protected m_AgencyId As Int32

    ''' <summary>
    ''' NonSerialized keeps binary serialization from copying the list, and because it has no
    ''' DataMember, DataContractSerializer skips it too. The Children getter rebuilds it whenever it
    ''' is Nothing.
    ''' </summary>
    <NonSerialized()>
    Private m_Children As Children(Of AgencyFormsDataObject)
#End Region

#Region " Object Model "

    Public Property MaxAgencyFormNum() As Int32
      Get
        Return m_MaxAgencyFormNum
      End Get
      Set(ByVal Value As Int32)
        SetFieldValue(Of Int32)(m_MaxAgencyFormNum, Value, "MaxAgencyFormNum", propertySetsIsChanged:=True)
      End Set
    End Property

    ''' <summary>
    ''' Auto-implemented, with no lazy creation and no SetFieldValue call, so either list can be
    ''' Nothing when it was not supplied.
    ''' </summary>
    <DataMember(Name:="CurrentForms", EmitDefaultValue:=False)>
    Public Property CurrentForms() As InsCollection(Of AgencyForm)

    <DataMember(Name:="PreviousForms", EmitDefaultValue:=False)>
    Public Property PreviousForms() As InsCollection(Of AgencyForm)

    Public Property PrintEvent() As PrintEvent
      Get
        Return m_PrintEvent
      End Get
      Set(ByVal Value As PrintEvent)
        SetFieldValue(Of PrintEvent)(m_PrintEvent, Value, "PrintEvent")
      End Set
    End Property

    Public Property AgencyId() As Int32
      Get
        Return m_AgencyId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_AgencyId, value, "AgencyId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Overrides ReadOnly Property Children() As Children
      Get
        If m_Children Is Nothing Then
          m_Children = New Children(Of AgencyFormsDataObject)(MyBase.Children)
          ' The getter and setter lambdas let the Children list read and replace PrintEvent on an
          ' AgencyFormsDataObject; the two form lists are not registered.
          m_Children.Add("PrintEvent", Function(x) x.PrintEvent, Sub(x, y) x.PrintEvent = y)
        End If
        Return m_Children
      End Get
    End Property
#End Region

  End Class

End Namespace
