' Exposes one version's lookup tables as read-only properties on the partial VersionData class.
' The tables cover policy terms and types, underwriting codes, premiums, power, prior carriers and
' similar data. Each table pairs a list getter that returns its m_ backing InsCollection with a
' single-record getter that scans that list through ItemByKey using an id predicate, so every
' single-record lookup goes through the list getter rather than the field. Some tables add
' Filter-based getters that narrow by several ids, and one also sorts its filtered result by three
' keys. The optional editMode argument is accepted widely, but only PolicyTerms changes its result
' on it. Underwriting codes by classification type are found by joining two of these collections
' in memory.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager

   Partial Public Class VersionData
      Inherits DataObjectBase

#Region " PolicyAuditStatuses "

#Region " IndexedBy: PolicyAuditStatusId "

      ''' <summary>
      ''' Returns the m_PolicyAuditStatuses field as is; editMode is not consulted, so True and
      ''' False give the same collection.
      ''' </summary>
      Public ReadOnly Property PolicyAuditStatuses( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PolicyAuditStatus)

         Get
            Return m_PolicyAuditStatuses
         End Get

      End Property

      ''' <summary>
      ''' Finds the status whose PolicyAuditStatusId equals the argument by passing an id predicate
      ''' to ItemByKey over the full list; Shadows hides every inherited member of this name,
      ''' whatever its signature.
      ''' </summary>
      Public Shadows ReadOnly Property PolicyAuditStatus( _
                                       ByVal policyAuditStatusId As Integer _
                                     ) As Objects.VersionData.PolicyAuditStatus

         Get
            Return PolicyAuditStatuses.ItemByKey( _
                      Function(lookup As Objects.VersionData.PolicyAuditStatus) _
                      lookup.PolicyAuditStatusId = policyAuditStatusId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PolicyExceptionTypes "

#Region " IndexedBy: PolicyExceptionTypeId "

      ''' <summary>
      ''' Hands back m_PolicyExceptionTypes unchanged whatever editMode is passed.
      ''' </summary>
      Public ReadOnly Property PolicyExceptionTypes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PolicyExceptionType)

         Get
            Return m_PolicyExceptionTypes
         End Get

      End Property

      ''' <summary>
      ''' Single exception type by id, searched through the list getter with its default editMode of
      ''' False.
      ''' </summary>
      Public Shadows ReadOnly Property PolicyExceptionType( _
                                       ByVal policyExceptionTypeId As Integer _
                                     ) As Objects.VersionData.PolicyExceptionType

         Get
            Return PolicyExceptionTypes.ItemByKey( _
                      Function(lookup As Objects.VersionData.PolicyExceptionType) _
                      lookup.PolicyExceptionTypeId = policyExceptionTypeId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PolicyModificationTypes "

#Region " IndexedBy: PolicyModificationTypeId "

      ''' <summary>
      ''' Returns the stored modification types; the editMode argument exists only for a uniform
      ''' signature with the other list getters and has no effect here.
      ''' </summary>
      Public ReadOnly Property PolicyModificationTypes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PolicyModificationType)

         Get
            Return m_PolicyModificationTypes
         End Get

      End Property

      ''' <summary>
      ''' Matches on PolicyModificationTypeId alone; the result is whatever ItemByKey yields for
      ''' that predicate, including when no row carries the id.
      ''' </summary>
      Public Shadows ReadOnly Property PolicyModificationType( _
                                       ByVal policyModificationTypeId As Integer _
                                     ) As Objects.VersionData.PolicyModificationType

         Get
            Return PolicyModificationTypes.ItemByKey( _
                      Function(lookup As Objects.VersionData.PolicyModificationType) _
                      lookup.PolicyModificationTypeId = policyModificationTypeId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PolicyTerms "

#Region " IndexedBy: PolicyTermId "

      ''' <summary>
      ''' With editMode False, returns all stored policy terms. With editMode True, it builds a new
      ''' collection that leaves out every term for which a PolicyTermUserTypes row pairs that term
      ''' with UserTypeId, so a matching user-type row acts as an exclusion. Example: terms 1, 2 and
      ''' 3, rows (term 2, user type 5) and (term 3, user type 7), and UserTypeId 5 give terms 1 and
      ''' 3 in edit mode and all three otherwise.
      ''' </summary>
      Public ReadOnly Property PolicyTerms( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PolicyTerm)

         Get

            ' This is the only list getter in the class whose result depends on editMode.
            If editMode = True Then

               ' A fresh collection is filled so the exclusion never removes anything from
               ' m_PolicyTerms itself.
               Dim filtered As New InsCollection(Of Objects.VersionData.PolicyTerm)

                For Each item In m_PolicyTerms
                    ' The term id is copied into a local so the lambda below compares against this
                    ' iteration's value.
                    Dim currentPolicyTerm As Integer = item.PolicyTermId
                    ' UserTypeId is not a parameter of this property, so it is read from the
                    ' enclosing scope. The whole PolicyTermUserTypes list is filtered once per
                    ' term, so cost grows with the number of terms times the number of user-type
                    ' rows.
                    Dim filteredPolicy = PolicyTermUserTypes.Filter(Function(j) j.PolicyTermId = currentPolicyTerm AndAlso j.UserTypeId = UserTypeId)
                    ' A term is kept only when no row matches; one matching row or several both
                    ' exclude it, so duplicate rows change nothing.
                    If filteredPolicy.Count = 0 Then filtered.Add(item)
                Next

               Return filtered

            Else

               Return m_PolicyTerms

            End If
         End Get

      End Property

      ''' <summary>
      ''' PolicyTerms is called with editMode defaulting to False, so a term hidden from the current
      ''' user type in edit mode is still found here by id.
      ''' </summary>
      Public Shadows ReadOnly Property PolicyTerm( _
                                       ByVal policyTermId As Integer _
                                     ) As Objects.VersionData.PolicyTerm

         Get
            Return PolicyTerms.ItemByKey( _
                      Function(lookup As Objects.VersionData.PolicyTerm) _
                      lookup.PolicyTermId = policyTermId _
                   )
         End Get

      End Property

#End Region

#Region " IndexedBy: VersionId, Months, PolicyTermTypeId "

      ''' <summary>
      ''' Filters all policy terms, not only the edit-mode view, on version, month count and term
      ''' type together. When several terms share those three values, only the first in the filtered
      ''' collection's order is returned.
      ''' </summary>
      Public ReadOnly Property PolicyTermByVersionIdAndMonths(ByVal versionId As Integer, ByVal months As Integer, ByVal policyTermTypeId As Integer) As Objects.VersionData.PolicyTerm

         Get
            Dim results = PolicyTerms.Filter(Function(i) i.VersionId = versionId AndAlso i.Months = months AndAlso i.PolicyTermTypeId = policyTermTypeId)

            If Not results Is Nothing Then
               Return results.First
            Else
               Return Nothing
            End If
         End Get

      End Property

#End Region

#End Region

#Region " PolicyTermUserTypes "

#Region " IndexedBy: PolicyTermId, UserTypeId "

      ''' <summary>
      ''' Returns m_PolicyTermUserTypes directly; PolicyTerms reads this same collection when
      ''' building its edit-mode exclusions.
      ''' </summary>
      Public ReadOnly Property PolicyTermUserTypes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PolicyTermUserType)

         Get
            Return m_PolicyTermUserTypes
         End Get

      End Property

      ''' <summary>
      ''' Both parameters share their names with members, and Visual Basic ignores case. Inside this
      ''' getter, the UserTypeId parameter therefore hides the UserTypeId that PolicyTerms reads, so
      ''' the lookup compares rows against the arguments. Overloads hides a base member only when
      ''' its signature matches.
      ''' </summary>
      Public Overloads ReadOnly Property PolicyTermUserType(ByVal PolicyTermId As Integer, _
                                    ByVal UserTypeId As Integer) As Objects.VersionData.PolicyTermUserType

         Get
            ' A row matches only when both its user type and its term equal the arguments; the
            ' AndAlso order does not change the result.
            Return PolicyTermUserTypes.ItemByKey( _
                       Function(lookup As Objects.VersionData.PolicyTermUserType) _
                       lookup.UserTypeId = UserTypeId AndAlso lookup.PolicyTermId = PolicyTermId)
         End Get

      End Property

#End Region

#End Region

#Region " PolicyTypes "

#Region " IndexedBy: PolicyTypeId "

      ''' <summary>
      ''' Returns every policy type regardless of line of business; editMode is ignored.
      ''' </summary>
      Public ReadOnly Property PolicyTypes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PolicyType)

         Get
            Return m_PolicyTypes
         End Get

      End Property

      ''' <summary>
      ''' Overloaded on parameter type. An Integer argument selects this line-of-business filter,
      ''' while a Boolean argument or no argument selects the editMode getter above. Example:
      ''' PolicyTypes(3) returns the types whose LobId is 3, and PolicyTypes(True) returns the whole
      ''' list. The filter reads m_PolicyTypes directly rather than through the other getter.
      ''' </summary>
      Public ReadOnly Property PolicyTypes( _
                               ByVal lobId As Integer _
                             ) As InsCollection(Of Objects.VersionData.PolicyType)

         Get
            Return m_PolicyTypes.Filter( _
                      Function(lookup As Objects.VersionData.PolicyType) _
                      lookup.LobId = lobId _
                   )
         End Get

      End Property

      ''' <summary>
      ''' PolicyTypes is called with no argument, which resolves to the editMode overload, so the id
      ''' search covers every policy type across all lines of business.
      ''' </summary>
      Public Shadows ReadOnly Property PolicyType( _
                                       ByVal policyTypeId As Integer _
                                     ) As Objects.VersionData.PolicyType

         Get
            Return PolicyTypes.ItemByKey( _
                      Function(lookup As Objects.VersionData.PolicyType) _
                      lookup.PolicyTypeId = policyTypeId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PolicyTypeCoverageCodeVersionLinks "

#Region " IndexedBy: Editable, CoverageExposureId, PolicyTypeId "

      ''' <summary>
      ''' Unfiltered link list; the filtered overloads below pass their editMode through to this
      ''' getter, and it does not use the value.
      ''' </summary>
      Public ReadOnly Property PolicyTypeCoverageCodeVersionLinks( _
                              Optional ByVal editMode As Boolean = False _
                           ) As InsCollection(Of Objects.VersionData.PolicyTypeCoverageCodeVersionLink)

         Get
            Return m_PolicyTypeCoverageCodeVersionLinks
         End Get

      End Property

      ''' <summary>
      ''' Keeps links whose coverage exposure and policy type both equal the arguments, across every
      ''' coverage code and grouping.
      ''' </summary>
      Public ReadOnly Property PolicyTypeCoverageCodeVersionLinks( _
                              ByVal coverageExposureId As Integer, _
                              ByVal policyTypeId As Integer, _
                              Optional ByVal editMode As Boolean = False _
                           ) As InsCollection(Of Objects.VersionData.PolicyTypeCoverageCodeVersionLink)

         Get
            Return PolicyTypeCoverageCodeVersionLinks(editMode).Filter( _
                      Function(link As Objects.VersionData.PolicyTypeCoverageCodeVersionLink) _
                      link.CoverageExposureId = coverageExposureId AndAlso _
                      link.PolicyTypeId = policyTypeId _
                   )
         End Get

      End Property

      ''' <summary>
      ''' Adds the grouping id to the exposure and policy type tests. Each overload ends in an
      ''' optional Boolean, so the number of Integer arguments decides which one runs: two, three or
      ''' four.
      ''' </summary>
      Public ReadOnly Property PolicyTypeCoverageCodeVersionLinks( _
                              ByVal coverageExposureId As Integer, _
                              ByVal coverageCodeVersionGroupingId As Integer, _
                              ByVal policyTypeId As Integer, _
                            Optional ByVal editMode As Boolean = False _
                           ) As InsCollection(Of Objects.VersionData.PolicyTypeCoverageCodeVersionLink)

         Get
            Return PolicyTypeCoverageCodeVersionLinks(editMode).Filter( _
                      Function(link As Objects.VersionData.PolicyTypeCoverageCodeVersionLink) _
                      link.CoverageExposureId = coverageExposureId AndAlso _
                      link.CoverageCodeVersionGroupingId = coverageCodeVersionGroupingId AndAlso _
                      link.PolicyTypeId = policyTypeId _
                   )
         End Get

      End Property

      ''' <summary>
      ''' Requires all four ids to match. The single-link property below builds its result from this
      ''' overload.
      ''' </summary>
      Public ReadOnly Property PolicyTypeCoverageCodeVersionLinks( _
                              ByVal coverageCodeId As Integer, _
                              ByVal coverageExposureId As Integer, _
                              ByVal coverageCodeVersionGroupingId As Integer, _
                              ByVal policyTypeId As Integer, _
                            Optional ByVal editMode As Boolean = False _
                           ) As InsCollection(Of Objects.VersionData.PolicyTypeCoverageCodeVersionLink)

         Get
            Return PolicyTypeCoverageCodeVersionLinks(editMode).Filter( _
                      Function(link As Objects.VersionData.PolicyTypeCoverageCodeVersionLink) _
                      link.CoverageCodeId = coverageCodeId AndAlso _
                      link.CoverageExposureId = coverageExposureId AndAlso _
                      link.CoverageCodeVersionGroupingId = coverageCodeVersionGroupingId AndAlso _
                      link.PolicyTypeId = policyTypeId _
                   )
         End Get

      End Property

      ''' <summary>
      ''' Returns a link only when exactly one row matches all four ids. No match and several
      ''' matches both give Nothing, so a caller cannot tell those cases apart from the result.
      ''' Example: two rows sharing code 10, exposure 2, grouping 1 and policy type 4 make
      ''' links.Count 2, and the property returns Nothing.
      ''' </summary>
      Public ReadOnly Property PolicyTypeCoverageCodeVersionLink( _
                                 ByVal coverageCodeId As Integer, _
                                 ByVal coverageExposureId As Integer, _
                                 ByVal coverageCodeVersionGroupingId As Integer, _
                                 ByVal policyTypeId As Integer _
                             ) As Objects.VersionData.PolicyTypeCoverageCodeVersionLink

         Get

            Dim links As InsCollection(Of Objects.VersionData.PolicyTypeCoverageCodeVersionLink)

            ' editMode is passed as False explicitly, which is the same as leaving it out.
            links = PolicyTypeCoverageCodeVersionLinks(coverageCodeId, _
                                                       coverageExposureId, _
                                                       coverageCodeVersionGroupingId, _
                                                       policyTypeId, _
                                                       False)

            If links.Count = 1 Then
               Return links.Item(0)
            Else
               Return Nothing
            End If

         End Get

      End Property

#End Region

#End Region

#Region " PolicyUnderwritingCodes "

#Region " IndexedBy: PolicyUnderwritingCodeId "

      ''' <summary>
      ''' Returns the full underwriting code list. Every filtered and sorted underwriting getter
      ''' below starts from this property.
      ''' </summary>
      Public ReadOnly Property PolicyUnderwritingCodes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PolicyUnderwritingCode)

         Get
            Return m_PolicyUnderwritingCodes
         End Get

      End Property

      ''' <summary>
      ''' Looks up one code by PolicyUnderwritingCodeId through ItemByKey, searching every level,
      ''' tab and workflow.
      ''' </summary>
      Public Shadows ReadOnly Property PolicyUnderwritingCode( _
                                       ByVal policyUnderwritingCodeId As Integer _
                                     ) As Objects.VersionData.PolicyUnderwritingCode

         Get
            Return PolicyUnderwritingCodes.ItemByKey( _
                      Function(lookup As Objects.VersionData.PolicyUnderwritingCode) _
                      lookup.PolicyUnderwritingCodeId = policyUnderwritingCodeId _
                   )
         End Get

      End Property

#End Region

#Region " IndexedBy: PolicyUnderwritingLevelId, PolicyUnderwritingTabId, PolicyUnderwritingCodeId, WebWorkflowTypeId "

      ''' <summary>
      ''' Applies four equality tests joined by AndAlso, so a code appears only if its level, tab,
      ''' code id and web workflow type all match. The lowercase property spellings in the lambda
      ''' bind to the same members because Visual Basic ignores case. editMode is accepted but
      ''' unused.
      ''' </summary>
      Public ReadOnly Property PolicyUnderwritingCodesFilteredByPolicyUnderwritingLevelIdPolicyUnderwritingTabIdPolicyUnderwritingCodeIdWebWorkflowId( _
                                 ByVal policyUnderwritingLevelId As Integer, _
                                 ByVal policyUnderwritingTabId As Integer, _
                                 ByVal policyUnderwritingCodeId As Integer, _
                                 ByVal webWorkflowTypeId As Integer, _
                                 Optional ByVal editMode As Boolean = False _
                              ) As InsCollection(Of Objects.VersionData.PolicyUnderwritingCode)

         Get
            Return PolicyUnderwritingCodes.Filter( _
                      Function(lookup As Objects.VersionData.PolicyUnderwritingCode) _
                      lookup.policyUnderwritingLevelId = policyUnderwritingLevelId AndAlso _
                      lookup.policyUnderwritingTabId = policyUnderwritingTabId AndAlso _
                      lookup.policyUnderwritingCodeId = policyUnderwritingCodeId AndAlso _
                      lookup.webWorkflowTypeId = webWorkflowTypeId _
                   )
         End Get

      End Property

#End Region

#Region " IndexedBy: PolicyUnderwritingLevelId, PolicyUnderwritingTabId, PolicyUnderwritingCodeId"

      ''' <summary>
      ''' Same tests as the four-key filter minus the web workflow check, so matching codes are
      ''' returned for every workflow type.
      ''' </summary>
      Public ReadOnly Property PolicyUnderwritingCodesFilteredByPolicyUnderwritingLevelIdPolicyUnderwritingTabIdPolicyUnderwritingCodeId( _
                                 ByVal policyUnderwritingLevelId As Integer, _
                                 ByVal policyUnderwritingTabId As Integer, _
                                 ByVal policyUnderwritingCodeId As Integer, _
                                 Optional ByVal editMode As Boolean = False _
                              ) As InsCollection(Of Objects.VersionData.PolicyUnderwritingCode)

         Get
            Return PolicyUnderwritingCodes.Filter( _
                      Function(lookup As Objects.VersionData.PolicyUnderwritingCode) _
                      lookup.policyUnderwritingLevelId = policyUnderwritingLevelId AndAlso _
                      lookup.policyUnderwritingTabId = policyUnderwritingTabId AndAlso _
                      lookup.policyUnderwritingCodeId = policyUnderwritingCodeId _
                   )
         End Get

      End Property

#End Region

#Region " IndexedBy: PolicyUnderwritingLevelId, PolicyUnderwritingTabId, TableOrder"

      ''' <summary>
      ''' Keeps codes whose level and tab both match, across all code ids and workflows; no ordering
      ''' is applied in this getter, and editMode is unused.
      ''' </summary>
      Public ReadOnly Property PolicyUnderwritingCodesFilteredByPolicyUnderwritingLevelIdPolicyUnderwritingTabId( _
                                    ByVal policyUnderwritingLevelId As Integer, _
                                    ByVal policyUnderwritingTabId As Integer, _
                                    Optional ByVal editMode As Boolean = False _
                                  ) As InsCollection(Of Objects.VersionData.PolicyUnderwritingCode)

         Get

            Return Me.PolicyUnderwritingCodes.Filter( _
                      Function(lookup As Objects.VersionData.PolicyUnderwritingCode) _
                      lookup.policyUnderwritingLevelId = policyUnderwritingLevelId AndAlso _
                      lookup.policyUnderwritingTabId = policyUnderwritingTabId)
         End Get

      End Property

#End Region

#Region " IndexedBy: PolicyUnderwritingLevelId, PolicyUnderwritingTabId, TableOrder "

      ''' <summary>
      ''' No sort is performed in this getter; it returns the same full list that
      ''' PolicyUnderwritingCodes returns.
      ''' </summary>
      Public ReadOnly Property PolicyUnderwritingCodesSortedByPolicyUnderwritingLevelIdPolicyUnderwritingTabIdTableOrder _
                      (Optional ByVal editMode As Boolean = False _
                   ) As InsCollection(Of Objects.VersionData.PolicyUnderwritingCode)

         Get

            Return PolicyUnderwritingCodes

         End Get

      End Property

      ''' <summary>
      ''' Filters to one level, then sorts the filtered collection with level, tab and TableOrder
      ''' passed as keys in that order. Every remaining code shares the level, so tab decides first
      ''' and TableOrder then orders codes within a tab. Example: codes at (tab 3, order 1), (tab 2,
      ''' order 5) and (tab 2, order 2) come out as (2, 2), (2, 5), (3, 1).
      ''' </summary>
      Public ReadOnly Property PolicyUnderwritingCodesSortedByPolicyUnderwritingLevelIdPolicyUnderwritingTabIdTableOrder( _
                                ByVal policyunderwritinglevel_id As Integer, _
                                Optional ByVal editMode As Boolean = False _
                              ) As InsCollection(Of Objects.VersionData.PolicyUnderwritingCode)

         Get

            Dim dataObject As InsCollection(Of Objects.VersionData.PolicyUnderwritingCode) = _
               PolicyUnderwritingCodes.Filter( _
                  Function(lookup As Objects.VersionData.PolicyUnderwritingCode) _
                  lookup.PolicyUnderwritingLevelId = policyunderwritinglevel_id)
            ' The sort is applied to the collection the filter produced, and that collection is
            ' what the getter returns.
            dataObject.Sort(Function(x) x.PolicyUnderwritingLevelId, _
                               Function(x) x.PolicyUnderwritingTabId, _
                               Function(x) x.TableOrder)

            Return dataObject

         End Get

      End Property

#End Region

#Region " IndexedBY : PolicyUnderwritingLevelId, TableOrder "

    ''' <summary>
    ''' Filters the codes to a single level with a multi-line lambda. Nothing in this getter sorts
    ''' the result, and editMode is ignored.
    ''' </summary>
    Public ReadOnly Property PolicyUnderwritingCodesSortedByTableOrder(
                       ByVal policyUnderwritingLevelId As Integer,
                           Optional ByVal editMode As Boolean = False
                      ) As InsCollection(Of Objects.VersionData.PolicyUnderwritingCode)

      Get

        Return PolicyUnderwritingCodes.Filter(
                         Function(lookup As Objects.VersionData.PolicyUnderwritingCode)
                           Return lookup.PolicyUnderwritingLevelId = policyUnderwritingLevelId
                         End Function)

      End Get

    End Property

#End Region

#Region " IndexedBy: PolicyUnderwritingLevelId, PolicyUnderwritingTabId, WebWorkFlowId "

      ''' <summary>
      ''' Matches level, tab and web workflow type but leaves the code id open, so every code on
      ''' that tab for the workflow type comes back.
      ''' </summary>
      Public ReadOnly Property PolicyUnderwritingCodesFilteredByPolicyUnderwritingLevelIdPolicyUnderwritingTabIdWebWorkFlowId( _
                                 ByVal policyUnderwritingLevelId As Integer, _
                                 ByVal policyUnderwritingTabId As Integer, _
                                 ByVal webWorkflowTypeId As Integer, _
                                 Optional ByVal editMode As Boolean = False _
                              ) As InsCollection(Of Objects.VersionData.PolicyUnderwritingCode)

         Get
            Return PolicyUnderwritingCodes.Filter( _
                      Function(lookup As Objects.VersionData.PolicyUnderwritingCode) _
                      lookup.policyUnderwritingLevelId = policyUnderwritingLevelId AndAlso _
                      lookup.policyUnderwritingTabId = policyUnderwritingTabId AndAlso _
                      lookup.webWorkflowTypeId = webWorkflowTypeId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PolicyUnderwritingCodeClassificationTypeVersionLinks "

#Region "IndexedBy: ClassificationtypeId "
        ''' <summary>
        ''' Returns the stored classification link rows; the lowercase editmode parameter is
        ''' ignored.
        ''' </summary>
        Public ReadOnly Property PolicyUnderwritingCodeClassificationTypeVersionLinks(Optional ByVal editmode As Boolean = False) As InsCollection(Of Objects.VersionData.PolicyUnderwritingCodeClassificationTypeVersionLink)
            Get
                Return Me.m_PolicyUnderwritingCodeClassificationTypeVersionLinks
            End Get
        End Property
        ''' <summary>
        ''' Returns underwriting codes, not links. It first collects the links for the
        ''' classification type, then keeps each code for which ItemByKey finds a link with the same
        ''' PolicyUnderwritingCodeId. Example: links (type 4, code 11) and (type 4, code 13) with
        ''' codes 11, 12 and 13 return codes 11 and 13. A code linked twice still appears once,
        ''' because each code is tested once.
        ''' </summary>
        Public ReadOnly Property PolicyUnderwritingCodeClassificationTypeVersionLinks(ByVal classificationTypeId As Integer, Optional ByVal editmode As Boolean = False) As InsCollection(Of Objects.VersionData.PolicyUnderwritingCode)
            Get
                Dim allLinksForClassificationType As InsCollection(Of Objects.VersionData.PolicyUnderwritingCodeClassificationTypeVersionLink) = Me.PolicyUnderwritingCodeClassificationTypeVersionLinks(editmode).Filter(Function(lookup As Objects.VersionData.PolicyUnderwritingCodeClassificationTypeVersionLink) lookup.ClassificationTypeId = classificationTypeId)
                ' Each code is checked against the whole filtered link list, so cost grows with
                ' codes times links for that type. A Nothing result from ItemByKey means no link
                ' and drops the code. editMode reaches only the link lookup, not
                ' PolicyUnderwritingCodes.
                Dim policyUnderwritingCodesForClassificationType As InsCollection(Of Objects.VersionData.PolicyUnderwritingCode) = Me.PolicyUnderwritingCodes.Filter(Function(lookup As Objects.VersionData.PolicyUnderwritingCode) allLinksForClassificationType.ItemByKey(Function(link As Objects.VersionData.PolicyUnderwritingCodeClassificationTypeVersionLink) link.PolicyUnderwritingCodeId = lookup.PolicyUnderwritingCodeId) IsNot Nothing)

                Return policyUnderwritingCodesForClassificationType
            End Get

        End Property
        ''' <summary>
        ''' Resolves one code through its link. ItemForValue first finds a link matching both the
        ''' classification type and the code id, and the code carrying that link's id is then
        ''' searched. Example: classification type 4 and code 12 with no (4, 12) link yield no code,
        ''' even though code 12 exists in the list.
        ''' </summary>
        Public ReadOnly Property PolicyUnderwritingCodeClassificationTypeVersionLinks(ByVal classificationTypeId As Integer, ByVal policyUnderwritingCodeId As Integer, Optional ByVal editmode As Boolean = False) As Objects.VersionData.PolicyUnderwritingCode
            Get
                Dim matchedLink As Objects.VersionData.PolicyUnderwritingCodeClassificationTypeVersionLink = Me.PolicyUnderwritingCodeClassificationTypeVersionLinks(editmode).ItemForValue(Function(link As Objects.VersionData.PolicyUnderwritingCodeClassificationTypeVersionLink) link.ClassificationTypeId = classificationTypeId AndAlso link.PolicyUnderwritingCodeId = policyUnderwritingCodeId)
                ' The IsNot Nothing test comes first in the AndAlso, so
                ' matchedLink.PolicyUnderwritingCodeId is never read when no link was found. In
                ' that case the predicate is False for every code, so no code can match.
                Dim matchedRecord As Objects.VersionData.PolicyUnderwritingCode = Me.PolicyUnderwritingCodes.ItemForValue(Function(lookup As Objects.VersionData.PolicyUnderwritingCode) matchedLink IsNot Nothing AndAlso lookup.PolicyUnderwritingCodeId = matchedLink.PolicyUnderwritingCodeId)

                Return matchedRecord
            End Get

        End Property

#End Region

#End Region

#Region " PowerSupplyTypes "

#Region " IndexedBy: PowerSupplyTypeId "

      ''' <summary>
      ''' Returns m_PowerSupplyTypes unchanged for either editMode value.
      ''' </summary>
      Public ReadOnly Property PowerSupplyTypes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PowerSupplyType)

         Get
            Return m_PowerSupplyTypes
         End Get

      End Property

      ''' <summary>
      ''' Single power supply type by id, found by scanning the list getter's collection.
      ''' </summary>
      Public Shadows ReadOnly Property PowerSupplyType( _
                                       ByVal powerSupplyTypeId As Integer _
                                     ) As Objects.VersionData.PowerSupplyType

         Get
            Return PowerSupplyTypes.ItemByKey( _
                      Function(lookup As Objects.VersionData.PowerSupplyType) _
                      lookup.PowerSupplyTypeId = powerSupplyTypeId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PowerTypes "

#Region " IndexedBy: PowerTypeId "

      ''' <summary>
      ''' Stored power types, returned as is; editMode has no effect.
      ''' </summary>
      Public ReadOnly Property PowerTypes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PowerType)

         Get
            Return m_PowerTypes
         End Get

      End Property

      ''' <summary>
      ''' Declared Overloads rather than Shadows, so a base member of this name with a different
      ''' parameter list stays callable alongside this id lookup.
      ''' </summary>
      Public Overloads ReadOnly Property PowerType( _
                                       ByVal powerTypeId As Integer _
                                     ) As Objects.VersionData.PowerType

         Get
            Return PowerTypes.ItemByKey( _
                      Function(lookup As Objects.VersionData.PowerType) _
                      lookup.PowerTypeId = powerTypeId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PredictiveScores "

#Region " IndexedBy: PredictiveScoreGroupTypeId "

      ''' <summary>
      ''' Returns the stored predictive score group types; editMode is accepted for a uniform
      ''' signature only.
      ''' </summary>
      Public ReadOnly Property PredictiveScoreGroupTypes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PredictiveScoreGroupType)

         Get
            Return m_PredictiveScoreGroupTypes
         End Get

      End Property

      ''' <summary>
      ''' Matches on PredictiveScoreGroupTypeId. Like PowerType, it uses Overloads, which hides a
      ''' base member only when its signature matches.
      ''' </summary>
      Public Overloads ReadOnly Property PredictiveScoreGroupType( _
                                          ByVal predictiveScoreGroupTypeId As Integer _
                                       ) As Objects.VersionData.PredictiveScoreGroupType

         Get
            Return PredictiveScoreGroupTypes.ItemByKey( _
                      Function(lookup As Objects.VersionData.PredictiveScoreGroupType) _
                      lookup.PredictiveScoreGroupTypeId = predictiveScoreGroupTypeId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PreferredPartners "

#Region " IndexedBy: PreferredPartnerId "

      ''' <summary>
      ''' Returns m_PreferredPartners directly, with editMode ignored.
      ''' </summary>
      Public ReadOnly Property PreferredPartners( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PreferredPartner)

         Get
            Return m_PreferredPartners
         End Get

      End Property

      ''' <summary>
      ''' Finds one preferred partner by id through ItemByKey over the full list.
      ''' </summary>
      Public Shadows ReadOnly Property PreferredPartner( _
                                       ByVal preferredPartnerId As Integer _
                                     ) As Objects.VersionData.PreferredPartner

         Get
            Return PreferredPartners.ItemByKey( _
                      Function(lookup As Objects.VersionData.PreferredPartner) _
                      lookup.PreferredPartnerId = preferredPartnerId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PremisesTypes "

#Region " IndexedBy: PremisesTypeId "

      ''' <summary>
      ''' Stored premises types, the same collection for any editMode.
      ''' </summary>
      Public ReadOnly Property PremisesTypes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PremisesType)

         Get
            Return m_PremisesTypes
         End Get

      End Property

      ''' <summary>
      ''' Single premises type whose PremisesTypeId equals the argument.
      ''' </summary>
      Public Shadows ReadOnly Property PremisesType( _
                                       ByVal premisesTypeId As Integer _
                                     ) As Objects.VersionData.PremisesType

         Get
            Return PremisesTypes.ItemByKey( _
                      Function(lookup As Objects.VersionData.PremisesType) _
                      lookup.PremisesTypeId = premisesTypeId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PremiumAdjustmentPeriodTypes "

#Region " IndexedBy: PremiumAdjustmentPeriodTypeId "

      ''' <summary>
      ''' Returns m_PremiumAdjustmentPeriodTypes; editMode is not read.
      ''' </summary>
      Public ReadOnly Property PremiumAdjustmentPeriodTypes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PremiumAdjustmentPeriodType)

         Get
            Return m_PremiumAdjustmentPeriodTypes
         End Get

      End Property

      ''' <summary>
      ''' Looks up one adjustment period type by id from the list getter.
      ''' </summary>
      Public Shadows ReadOnly Property PremiumAdjustmentPeriodType( _
                                       ByVal premiumAdjustmentPeriodTypeId As Integer _
                                     ) As Objects.VersionData.PremiumAdjustmentPeriodType

         Get
            Return PremiumAdjustmentPeriodTypes.ItemByKey( _
                      Function(lookup As Objects.VersionData.PremiumAdjustmentPeriodType) _
                      lookup.PremiumAdjustmentPeriodTypeId = premiumAdjustmentPeriodTypeId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PremiumChargeTypes "

#Region " IndexedBy: PremiumChargeTypeId "

      ''' <summary>
      ''' Returns every stored premium charge type, ignoring editMode.
      ''' </summary>
      Public ReadOnly Property PremiumChargeTypes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PremiumChargeType)

         Get
            Return m_PremiumChargeTypes
         End Get

      End Property

      ''' <summary>
      ''' Single premium charge type by PremiumChargeTypeId via ItemByKey.
      ''' </summary>
      Public Shadows ReadOnly Property PremiumChargeType( _
                                       ByVal premiumChargeTypeId As Integer _
                                     ) As Objects.VersionData.PremiumChargeType

         Get
            Return PremiumChargeTypes.ItemByKey( _
                      Function(lookup As Objects.VersionData.PremiumChargeType) _
                      lookup.PremiumChargeTypeId = premiumChargeTypeId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PreviousEmploymentDurationTypes "

#Region " IndexedBy: PreviousEmploymentDurationTypeId "

      ''' <summary>
      ''' Returns the previous employment duration types as stored.
      ''' </summary>
      Public ReadOnly Property PreviousEmploymentDurationTypes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PreviousEmploymentDurationType)

         Get
            Return m_PreviousEmploymentDurationTypes
         End Get

      End Property

      ''' <summary>
      ''' Searches the list getter's collection for the given PreviousEmploymentDurationTypeId.
      ''' </summary>
      Public Shadows ReadOnly Property PreviousEmploymentDurationType( _
                                       ByVal previousEmploymentDurationTypeId As Integer _
                                     ) As Objects.VersionData.PreviousEmploymentDurationType

         Get
            Return PreviousEmploymentDurationTypes.ItemByKey( _
                      Function(lookup As Objects.VersionData.PreviousEmploymentDurationType) _
                      lookup.PreviousEmploymentDurationTypeId = previousEmploymentDurationTypeId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PreviousInsurers "

#Region " IndexedBy: PreviousInsurerId "

      ''' <summary>
      ''' Returns m_PreviousInsurers directly for either editMode value.
      ''' </summary>
      Public ReadOnly Property PreviousInsurers( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PreviousInsurer)

         Get
            Return m_PreviousInsurers
         End Get

      End Property

      ''' <summary>
      ''' One previous insurer by id, searched across the whole stored list.
      ''' </summary>
      Public Shadows ReadOnly Property PreviousInsurer( _
                                       ByVal previousInsurerId As Integer _
                                     ) As Objects.VersionData.PreviousInsurer

         Get
            Return PreviousInsurers.ItemByKey( _
                      Function(lookup As Objects.VersionData.PreviousInsurer) _
                      lookup.PreviousInsurerId = previousInsurerId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PriceNewTypes "

#Region " IndexedBy: PriceNewTypeId "

      ''' <summary>
      ''' Stored price-new types; editMode is accepted but unused.
      ''' </summary>
      Public ReadOnly Property PriceNewTypes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PriceNewType)

         Get
            Return m_PriceNewTypes
         End Get

      End Property

      ''' <summary>
      ''' Uses Overloads, so only a base member with the same single Integer signature is hidden by
      ''' this id lookup.
      ''' </summary>
      Public Overloads ReadOnly Property PriceNewType( _
                                       ByVal priceNewTypeId As Integer _
                                     ) As Objects.VersionData.PriceNewType

         Get
            Return PriceNewTypes.ItemByKey( _
                      Function(lookup As Objects.VersionData.PriceNewType) _
                      lookup.PriceNewTypeId = priceNewTypeId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PrimaryHeatingTypes "

#Region " IndexedBy: PrimaryHeatingTypeId "

      ''' <summary>
      ''' Returns m_PrimaryHeatingTypes unchanged, whatever editMode is passed.
      ''' </summary>
      Public ReadOnly Property PrimaryHeatingTypes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PrimaryHeatingType)

         Get
            Return m_PrimaryHeatingTypes
         End Get

      End Property

      ''' <summary>
      ''' Finds the heating type whose PrimaryHeatingTypeId equals the argument, through ItemByKey.
      ''' </summary>
      Public Shadows ReadOnly Property PrimaryHeatingType( _
                                       ByVal primaryHeatingTypeId As Integer _
                                     ) As Objects.VersionData.PrimaryHeatingType

         Get
            Return PrimaryHeatingTypes.ItemByKey( _
                      Function(lookup As Objects.VersionData.PrimaryHeatingType) _
                      lookup.PrimaryHeatingTypeId = primaryHeatingTypeId _
                   )
         End Get

      End Property

#End Region

#End Region

#Region " PriorCarrierDurationTypes "

#Region " IndexedBy: PriorCarrierDurationTypeId "

      ''' <summary>
      ''' This table has only a list getter here, so a caller needing one duration type must search
      ''' the returned collection itself; editMode is ignored.
      ''' </summary>
      Public ReadOnly Property PriorCarrierDurationTypes( _
                              Optional ByVal editMode As Boolean = False _
                            ) As InsCollection(Of Objects.VersionData.PriorCarrierDurationType)

         Get
            Return m_PriorCarrierDurationTypes
         End Get

      End Property

#End Region

#End Region

   End Class

End Namespace
