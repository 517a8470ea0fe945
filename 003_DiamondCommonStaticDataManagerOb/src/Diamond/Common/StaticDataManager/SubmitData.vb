' Holds the Submit static data as six in-memory collections (companies, company-states,
' company-state-lobs, lobs, quote sources and states) filled from a DataSet whose tables are named
' by TableAlias. The data constructor runs LoadData, which hands each table to the generic loader.
' That loader turns every row into one object through LoadFromDataRow and appends it. The
' read-only properties then answer lookups over these collections by id, by company and state, or
' by company, state and lob. The CompanyState and CompanyStateLob collections act as link rows
' that decide which states and lobs a company offers.
Imports Diamond.Common.StaticDataManager.Objects
#Region "Imports..."
Imports System
Imports System.Runtime.Serialization

Imports Diamond.Common.StaticDataManager.Objects.SubmitData
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums
#End Region

Namespace Global.Diamond.Common.StaticDataManager
  ''' <summary>
  ''' Contains all the data unique to Submit.
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()> _
  <Global.System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class SubmitData
    Inherits InsObject

#Region " Variables... "

    ''' <summary>
    ''' Edition number passed in by the data constructor. It has no DataMember attribute, so it is
    ''' not part of the data contract, and the default constructor leaves it at 0.
    ''' </summary>
    <global.System.Diagnostics.DebuggerBrowsableAttribute(global.System.Diagnostics.DebuggerBrowsableState.Never)> _
       Private _CacheEdition As Integer

    ''' <summary>
    ''' Each collection is created by its field initializer, so it exists before any constructor
    ''' body runs and LoadData can append to it straight away.
    ''' </summary>
    <DataMember(Name:="Companies")> _
Private m_Companies As New InsCollection(Of Objects.SubmitData.Company)

    ''' <summary>
    ''' Link rows pairing a company with a state; States(companyId) reads them to decide which
    ''' states a company has.
    ''' </summary>
    <DataMember(Name:="CompanyStates")> _
     Private m_CompanyStates As New InsCollection(Of Objects.SubmitData.CompanyState)

    <DataMember(Name:="CompanyStateLobs")> _
     Private m_CompanyStateLobs As New InsCollection(Of Objects.SubmitData.CompanyStateLob)

    <DataMember(Name:="Lobs")> _
     Private m_Lobs As New InsCollection(Of Objects.SubmitData.Lob)

    <DataMember(Name:="QuoteSources")> _
     Private m_QuoteSources As New InsCollection(Of Objects.SubmitData.QuoteSource)

    <DataMember(Name:="States")> _
     Private m_States As New InsCollection(Of Objects.SubmitData.State)

#End Region

#Region " TableAlias Structure... "
    '--------------------------------------------------------------------------------
    ' TableAlias
    '--------------------------------------------------------------------------------
    Public Class TableAlias
      ''' <summary>
      ''' Each constant is the DataTable name looked up in the source DataSet, so it must match the
      ''' names the DataSet's tables were given.
      ''' </summary>
      Public Const Company As String = "Company"
      Public Const CompanyState As String = "CompanyState"
      Public Const CompanyStateLob As String = "CompanyStateLob"
      Public Const Lob As String = "Lob"
      Public Const QuoteSource As String = "QuoteSource"
      Public Const State As String = "State"
    End Class
#End Region

#Region " Methods... "

#Region " New... "

    ''' <summary>
    ''' Leaves every collection empty and CacheEdition at 0; no data is loaded.
    ''' </summary>
    Public Sub New()

      MyBase.New()

    End Sub

    ''' <summary>
    ''' Collections are filled before the edition is stored. If a table is missing or a row fails to
    ''' load, the exception escapes and no object is returned.
    ''' </summary>
    Public Sub New(ByVal sourceData As DataSet, ByVal cacheEdition As Integer)
      'populate collections
      LoadData(sourceData)
      _CacheEdition = cacheEdition
    End Sub

    ''' <summary>
    ''' Loads the six tables one after another. Each call reads only its own table and fills only
    ''' its own collection, so the order does not change the result. Calling it again on a filled
    ''' object appends a second copy of every row.
    ''' </summary>
    Protected Sub LoadData(ByVal sourceData As DataSet)

      ' Company
      LoadData(sourceData, TableAlias.Company, m_Companies)

      ' CompanyStateLob
      LoadData(sourceData, TableAlias.CompanyStateLob, m_CompanyStateLobs)

      ' CompanyState
      LoadData(sourceData, TableAlias.CompanyState, m_CompanyStates)

      ' Lob
      LoadData(sourceData, TableAlias.Lob, m_Lobs)

      ' QuoteSource
      LoadData(sourceData, TableAlias.QuoteSource, m_QuoteSources)

      ' State
      LoadData(sourceData, TableAlias.State, m_States)

    End Sub

    ''' <summary>
    ''' The New constraint lets the loader build one T per row, and SubmitDataObjectBase supplies
    ''' LoadFromDataRow. A table with three rows adds three items in row order. If sourceData has no
    ''' table by that name, Tables returns Nothing and reading Rows throws.
    ''' </summary>
    Protected Sub LoadData(Of T As {SubmitDataObjectBase, New})(ByVal sourceData As DataSet, ByVal tableAlias As String, ByVal colTypes As InsCollection(Of T))
      For Each row As DataRow In sourceData.Tables(tableAlias).Rows
        Dim item As T = New T()
        item.LoadFromDataRow(row)
        colTypes.Add(item)
      Next
    End Sub

#End Region

#End Region

#Region " Properties... "

    '--------------------------------------------------------------------------------
    ' CacheEdition
    '--------------------------------------------------------------------------------
    Public ReadOnly Property CacheEdition() As Integer
      Get
        Return _CacheEdition
      End Get
    End Property

    '--------------------------------------------------------------------------------
    ' Companies
    '--------------------------------------------------------------------------------
    Public ReadOnly Property Companies() As InsCollection(Of Objects.SubmitData.Company)
      Get
        Return m_Companies
      End Get
    End Property

    '--------------------------------------------------------------------------------
    ' Company
    '--------------------------------------------------------------------------------
    Default Public ReadOnly Property Company(ByVal companyId As Integer) As Objects.SubmitData.Company
      Get
        ' Default property, so submitData(5) returns the company whose CompanyId is 5, as found by
        ' the collection's Find over the loaded companies.
        Return Companies.Find(Function(x) x.CompanyId = companyId)
      End Get
    End Property

    '--------------------------------------------------------------------------------
    ' CompanyStates
    '--------------------------------------------------------------------------------
    Public ReadOnly Property CompanyStates() As InsCollection(Of Objects.SubmitData.CompanyState)
      Get
        Return m_CompanyStates
      End Get
    End Property

    '--------------------------------------------------------------------------------
    ' CompanyState
    '--------------------------------------------------------------------------------
    Public ReadOnly Property CompanyState(ByVal companyId As Integer, ByVal stateId As Integer) As Objects.SubmitData.CompanyState
      Get
        ' Both ids must match on the same link row, so (1, 2) only matches a row with CompanyId 1
        ' and StateId 2.
        Return CompanyStates.Find(Function(cs) cs.CompanyId = companyId AndAlso cs.StateId = stateId)
      End Get
    End Property

    '--------------------------------------------------------------------------------
    ' CompanyStateLobs
    '--------------------------------------------------------------------------------
    Public ReadOnly Property CompanyStateLobs() As InsCollection(Of Objects.SubmitData.CompanyStateLob)
      Get
        Return m_CompanyStateLobs
      End Get
    End Property

    '--------------------------------------------------------------------------------
    ' CompanyStateLob
    '--------------------------------------------------------------------------------
    Public ReadOnly Property CompanyStateLob(ByVal companyStateLobId As Integer) As Objects.SubmitData.CompanyStateLob
      Get
        ' Looked up by CompanyStateLobId alone, not by the company, state and lob triple.
        Return CompanyStateLobs.ItemByKey(Function(x) x.CompanyStateLobId = companyStateLobId)
      End Get
    End Property

    '--------------------------------------------------------------------------------
    ' Lobs
    '--------------------------------------------------------------------------------
    Public ReadOnly Property Lobs() As InsCollection(Of Objects.SubmitData.Lob)
      Get
        Return m_Lobs
      End Get
    End Property

    '--------------------------------------------------------------------------------
    ' Lobs
    '--------------------------------------------------------------------------------
    Public ReadOnly Property Lobs(ByVal companyId As Integer, ByVal stateId As Integer) As InsCollection(Of Objects.SubmitData.Lob)
      Get
        ' Builds a fresh collection on every call by checking each lob against all the link rows.
        ' A lob is kept only when exactly one CompanyStateLob row has this company, state and lob.
        ' Example: for company 1 and state 2, a single row (1, 2, 7) keeps lob 7, while zero rows
        ' or two duplicate rows leave it out.
        Dim lobResults As New InsCollection(Of Objects.SubmitData.Lob)
        Dim lobId As Integer = Nothing
        For Each lob As Objects.SubmitData.Lob In Me.Lobs
          ' The filter lambda reads this variable, and its result is counted before the loop moves
          ' on to the next lob.
          lobId = lob.LobId
          Dim csls As InsCollection(Of Objects.SubmitData.CompanyStateLob) = CompanyStateLobs.Filter(Function(x) x.CompanyId = companyId AndAlso x.StateId = stateId AndAlso x.LobId = lobId)
          If csls.Count = 1 Then
            lobResults.Add(lob)
          End If
        Next
        Return lobResults
      End Get
    End Property

    '--------------------------------------------------------------------------------
    ' Lob
    '--------------------------------------------------------------------------------
    Public ReadOnly Property Lob(ByVal companyId As Integer, ByVal stateId As Integer, ByVal lobId As Integer) As Objects.SubmitData.Lob
      Get
        ' Only lobs that pass the company-state check are searched. A lob that exists but is not
        ' offered for this company and state is therefore not returned.
        Return Lobs(companyId, stateId).ItemByKey(Function(x) x.LobId = lobId)
      End Get
    End Property

    '--------------------------------------------------------------------------------
    ' LobsNoState
    '--------------------------------------------------------------------------------
    Public ReadOnly Property Lobs(ByVal lobIds() As Integer) As InsCollection(Of Objects.SubmitData.Lob)
      Get
        ' Copies the ids into a List so the filter can call Contains; a Nothing array makes the
        ' List constructor throw ArgumentNullException. Results come from m_Lobs, so ids with no
        ' matching lob are simply absent.
        Dim tmpLobIds As New List(Of Integer)(lobIds)
        Return m_Lobs.Filter(Function(x) tmpLobIds.Contains(x.LobId))
      End Get
    End Property

    '--------------------------------------------------------------------------------
    ' QuoteSources
    '--------------------------------------------------------------------------------
    Public ReadOnly Property QuoteSources() As InsCollection(Of Objects.SubmitData.QuoteSource)
      Get
        Return m_QuoteSources
      End Get
    End Property

    '--------------------------------------------------------------------------------
    ' States
    '--------------------------------------------------------------------------------
    Public ReadOnly Property States(ByVal companyId As Integer) As InsCollection(Of Objects.SubmitData.State)
      Get
        Dim stateResults As New InsCollection(Of Objects.SubmitData.State)
        Dim stateId As Integer = Nothing

        ' Same rule as Lobs(companyId, stateId): a state is kept only when exactly one
        ' CompanyState row pairs it with the company. Zero rows or duplicate rows exclude it.
        For Each state As Objects.SubmitData.State In m_States
          stateId = state.StateId
          Dim store As InsCollection(Of Objects.SubmitData.CompanyState) = CompanyStates.Filter(Function(x) x.CompanyId = companyId AndAlso x.StateId = stateId)
          If store.Count = 1 Then
            stateResults.Add(state)
          End If
        Next
        Return stateResults
      End Get
    End Property

#End Region

  End Class

End Namespace
