' Holds two parts of the income-classification model: a serializable detail type that groups
' classification entries under a line number, and IncomeClassificationUtils, whose shared
' functions turn classification code strings into enum values. Both functions use exact matches in
' a Select Case and never throw or return Nothing for unmatched input. Instead they fall back to a
' fixed default member, so unknown text cannot be told apart from the default code.
Namespace ΑΑΔΕ.myDATA
    ''' <summary>
    ''' Uses the same incomeClassification namespace as IncomeClassificationType, so its members are
    ''' written in that namespace.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://www.aade.gr/myDATA/incomeClassificaton/v1.0")>
    Public Class InvoicesIncomeClassificationDetailType

        ''' <summary>
        ''' Auto-property written as a lineNumber element; it is an Integer with no Specified flag,
        ''' so it is always emitted, as 0 when unset.
        ''' </summary>
        Public Property lineNumber As Integer

        Private invoiceIncomeClassificationDataField As InvoiceIncomeClassificationType()

        ''' <summary>
        ''' Each array entry becomes its own incomeClassificationDetailData element with no wrapper;
        ''' an array left as Nothing writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("incomeClassificationDetailData")>
        Public Property invoiceIncomeClassificationData() As InvoiceIncomeClassificationType()
            Get
                Return Me.invoiceIncomeClassificationDataField
            End Get
            Set
                Me.invoiceIncomeClassificationDataField = value
            End Set
        End Property

    End Class

    Public Class IncomeClassificationUtils

        ''' <summary>
        ''' Matches the whole string against the known codes. Under VB's default binary comparison
        ''' the match is case-sensitive, and Nothing compares as an empty string. For example,
        ''' category1_7 gives category1_7, while Category1_7, a value with a leading space, or
        ''' Nothing all give category1_1, the same result as a genuine category1_1.
        ''' </summary>
        Public Shared Function classificationCategoryFromString(IncomeClassificationCategoryString As String) As [IncomeClassificationCategoryType]

            Select Case IncomeClassificationCategoryString

                Case "category1_1"
                    Return IncomeClassificationCategoryType.category1_1
                Case "category1_2"
                    Return IncomeClassificationCategoryType.category1_2
                Case "category1_3"
                    Return IncomeClassificationCategoryType.category1_3
                Case "category1_4"
                    Return IncomeClassificationCategoryType.category1_4
                Case "category1_5"
                    Return IncomeClassificationCategoryType.category1_5
                Case "category1_6"
                    Return IncomeClassificationCategoryType.category1_6
                Case "category1_7"
                    Return IncomeClassificationCategoryType.category1_7
                Case "category1_8"
                    Return IncomeClassificationCategoryType.category1_8
                Case "category1_9"
                    Return IncomeClassificationCategoryType.category1_9
                Case "category1_10"
                    Return IncomeClassificationCategoryType.category1_10
                Case "category1_95"
                    Return IncomeClassificationCategoryType.category1_95
                Case Else

                    ' Default for unknown input; the return value cannot signal a miss, so a
                    ' caller that must reject bad codes has to validate the string itself.
                    Return IncomeClassificationCategoryType.category1_1

            End Select

        End Function

        ''' <summary>
        ''' Same exact-match approach for classification type codes. The list is finite, so a code
        ''' not listed here, such as E3_999, maps to E3_106 just like unrecognized text.
        ''' </summary>
        Public Shared Function classificationTypeFromString(IncomeClassificationTypeString As String) As [IncomeClassificationValueType]

            Select Case IncomeClassificationTypeString

                Case "E3_106"
                    Return IncomeClassificationValueType.E3_106
                Case "E3_205"
                    Return IncomeClassificationValueType.E3_205
                Case "E3_210"
                    Return IncomeClassificationValueType.E3_210
                Case "E3_305"
                    Return IncomeClassificationValueType.E3_305
                Case "E3_310"
                    Return IncomeClassificationValueType.E3_310
                Case "E3_318"
                    Return IncomeClassificationValueType.E3_318
                Case "E3_561_001"
                    Return IncomeClassificationValueType.E3_561_001
                Case "E3_561_002"
                    Return IncomeClassificationValueType.E3_561_002
                Case "E3_561_003"
                    Return IncomeClassificationValueType.E3_561_003
                Case "E3_561_004"
                    Return IncomeClassificationValueType.E3_561_004
                Case "E3_561_005"
                    Return IncomeClassificationValueType.E3_561_005
                Case "E3_561_006"
                    Return IncomeClassificationValueType.E3_561_006
                Case "E3_561_007"
                    Return IncomeClassificationValueType.E3_561_007
                Case "E3_562"
                    Return IncomeClassificationValueType.E3_562
                Case "E3_563"
                    Return IncomeClassificationValueType.E3_563
                Case "E3_564"
                    Return IncomeClassificationValueType.E3_564
                Case "E3_565"
                    Return IncomeClassificationValueType.E3_565
                Case "E3_566"
                    Return IncomeClassificationValueType.E3_566
                Case "E3_567"
                    Return IncomeClassificationValueType.E3_567
                Case "E3_568"
                    Return IncomeClassificationValueType.E3_568
                Case "E3_570"
                    Return IncomeClassificationValueType.E3_570
                Case "E3_595"
                    Return IncomeClassificationValueType.E3_595
                Case "E3_596"
                    Return IncomeClassificationValueType.E3_596
                Case "E3_597"
                    Return IncomeClassificationValueType.E3_597
                Case "E3_880_001"
                    Return IncomeClassificationValueType.E3_880_001
                Case "E3_880_002"
                    Return IncomeClassificationValueType.E3_880_002
                Case "E3_880_003"
                    Return IncomeClassificationValueType.E3_880_003
                Case "E3_880_004"
                    Return IncomeClassificationValueType.E3_880_004
                Case "E3_881_001"
                    Return IncomeClassificationValueType.E3_881_001
                Case "E3_881_002"
                    Return IncomeClassificationValueType.E3_881_002
                Case "E3_881_003"
                    Return IncomeClassificationValueType.E3_881_003
                Case "E3_881_004"
                    Return IncomeClassificationValueType.E3_881_004

                Case Else

                    ' This fallback gives the same result as the genuine E3_106 case; a new code
                    ' needs its own Case above, otherwise it silently becomes E3_106.
                    Return IncomeClassificationValueType.E3_106


            End Select

        End Function


    End Class


End Namespace
