' Stand-in for the DevExpress WinForms suite: the grid's and the print preview's localizers.
' GridLocalizer.Active / PreviewLocalizer.Active hold the object the grid and the preview ask for
' their texts; the project installs its Russian ones (DevXLocalCls, DevXLocalPrintCls).

Namespace DevExpress.XtraGrid.Localization

    ''' <summary>
    ''' Texts of the grid. The base class answers in English; a subclass overrides
    ''' GetLocalizedString and is installed through Active.
    ''' </summary>
    Public Class GridLocalizer
        Private Shared activeValue As GridLocalizer

        ''' <summary>The localizer in use; a default English one when none was set.</summary>
        Public Shared Property Active As GridLocalizer
            Get
                If activeValue Is Nothing Then activeValue = New GridLocalizer
                Return activeValue
            End Get
            Set(value As GridLocalizer)
                activeValue = value
            End Set
        End Property

        Public Overridable ReadOnly Property Language As String
            Get
                Return "English"
            End Get
        End Property

        ''' <summary>The text for id; the default localizer knows the footer formats, else the id's name.</summary>
        Public Overridable Function GetLocalizedString(ByVal id As GridStringId) As String
            ' Unlike the real default GridLocalizer, which has an English text for each id, this
            ' stub knows only the two footer-sum texts and answers every other id with the enum
            ' member's name, so an untranslated id shows up as, for example,
            ' "MenuColumnSortAscending".
            Select Case id
                Case GridStringId.MenuFooterSumFormat
                    Return "Sum={0:#.##}"
                Case GridStringId.MenuFooterSum
                    Return "Sum"
                Case Else
                    Return id.ToString
            End Select
        End Function
    End Class

    ''' <summary>The grid's texts, one member for each id the project's DevXLocalCls translates.</summary>
    Public Enum GridStringId
        FileIsNotFoundError
        ColumnViewExceptionMessage
        CustomizationCaption
        CustomizationColumns
        CustomizationBands
        PopupFilterAll
        PopupFilterCustom
        PopupFilterBlanks
        PopupFilterNonBlanks
        CustomFilterDialogFormCaption
        CustomFilterDialogCaption
        CustomFilterDialogRadioAnd
        CustomFilterDialogRadioOr
        CustomFilterDialogOkButton
        CustomFilterDialogClearFilter
        CustomFilterDialogCancelButton
        CustomFilterDialog2FieldCheck
        CustomFilterDialogConditionEQU
        CustomFilterDialogConditionNEQ
        CustomFilterDialogConditionGT
        CustomFilterDialogConditionGTE
        CustomFilterDialogConditionLT
        CustomFilterDialogConditionLTE
        CustomFilterDialogConditionBlanks
        CustomFilterDialogConditionNonBlanks
        CustomFilterDialogConditionLike
        CustomFilterDialogConditionNotLike
        CustomFilterDialogEmptyValue
        CustomFilterDialogEmptyOperator
        CustomFilterDialogHint
        MenuFooterSum
        MenuFooterMin
        MenuFooterMax
        MenuFooterCount
        MenuFooterAverage
        MenuFooterNone
        MenuFooterSumFormat
        MenuFooterMinFormat
        MenuFooterMaxFormat
        MenuFooterCountFormat
        MenuFooterCountGroupFormat
        MenuFooterAverageFormat
        MenuFooterCustomFormat
        MenuColumnSortAscending
        MenuColumnSortDescending
        MenuColumnRemoveColumn
        MenuColumnShowColumn
        MenuColumnClearSorting
        MenuColumnGroup
        FilterPanelCustomizeButton
        MenuColumnUnGroup
        MenuColumnColumnCustomization
        MenuColumnBestFit
        MenuColumnFilter
        MenuColumnFilterEditor
        MenuColumnClearFilter
        MenuColumnBestFitAllColumns
        MenuColumnResetGroupSummarySort
        MenuColumnGroupSummarySortFormat
        MenuColumnSortGroupBySummaryMenu
        MenuColumnGroupInterval
        MenuColumnGroupIntervalNone
        MenuColumnGroupIntervalDay
        MenuColumnGroupIntervalMonth
        MenuColumnGroupIntervalYear
        MenuColumnGroupIntervalSmart
        MenuColumnGroupSummaryEditor
        MenuColumnExpressionEditor
        MenuGroupPanelFullExpand
        MenuGroupPanelFullCollapse
        MenuGroupPanelClearGrouping
        PrintDesignerBandedView
        PrintDesignerGridView
        PrintDesignerCardView
        PrintDesignerBandHeader
        PrintDesignerDescription
        MenuColumnGroupBox
        CardViewNewCard
        CardViewQuickCustomizationButton
        CardViewQuickCustomizationButtonFilter
        CardViewQuickCustomizationButtonSort
        CardViewCaptionFormat
        GridGroupPanelText
        GridNewRowText
        FilterBuilderOkButton
        FilterBuilderCancelButton
        FilterBuilderApplyButton
        FilterBuilderCaption
        GridOutlookIntervals
        CustomizationFormColumnHint
        CustomizationFormBandHint
        LayoutViewCloseZoomBtnHintClose
        LayoutViewCloseZoomBtnHintZoom
        LayoutViewColumnModeBtnHint
        LayoutViewMultiColumnModeBtnHint
        LayoutViewMultiRowModeBtnHint
        LayoutViewPanBtnHint
        LayoutViewRowModeBtnHint
        LayoutViewSingleModeBtnHint
        LayoutViewCarouselModeBtnHint
        LayoutViewCustomizeBtnHint
        LayoutViewButtonApply
        LayoutViewButtonCustomizeHide
        LayoutViewButtonCustomizeShow
        LayoutViewButtonLoadLayout
        LayoutViewButtonPreview
        LayoutViewButtonReset
        LayoutViewButtonSaveLayout
        LayoutViewButtonShrinkToMinimum
        LayoutViewGroupCards
        LayoutViewGroupFields
        LayoutViewGroupCaptions
        LayoutViewGroupCustomization
        LayoutViewGroupHiddenItems
        LayoutViewGroupIndents
        LayoutViewGroupTreeStructure
        LayoutViewGroupIntervals
        LayoutViewLabelAllowFieldHotTracking
        LayoutViewLabelCaptionLocation
        LayoutViewLabelCardArrangeRule
        LayoutViewLabelCardEdgeAlignment
        LayoutViewLabelGroupCaptionLocation
        LayoutViewLabelHorizontal
        LayoutViewLabelPadding
        LayoutViewLabelScrollBarVisibility
        LayoutViewLabelShowCardBorderIfCaptionHidden
        LayoutViewLabelShowCardCaption
        LayoutViewLabelShowCardExpandButton
        LayoutViewLabelShowFieldBorder
        LayoutViewLabelShowFieldHint
        LayoutViewLabelShowFilterPanel
        LayoutViewLabelShowHeaderPanel
        LayoutViewLabelShowLines
        LayoutViewLabelSpacing
        LayoutViewLabelTextAlignment
        LayoutViewLabelTextIndent
        LayoutViewLabelVertical
        LayoutViewLabelViewMode
        LayoutViewGroupLayout
        LayoutViewPageTemplateCard
        LayoutViewPageViewLayout
        LayoutViewGroupView
        PrintDesignerLayoutView
        LayoutViewGroupPropertyGrid
        LayoutViewCustomizationFormCaption
        LayoutViewButtonCancel
        LayoutViewButtonOk
        LayoutViewCustomizationFormDescription
        LayoutModifiedWarning
        LayoutViewCardCaptionFormat
        LayoutViewFieldCaptionFormat
        MenuColumnSumSummaryText
        MenuColumnMinSummaryText
        MenuColumnMaxSummaryText
        MenuColumnCountSummaryText
        MenuColumnAverageSummaryText
        MenuGroupPanelShow
        MenuGroupPanelHide
        GroupSummaryEditorFormCaption
        GroupSummaryEditorFormOkButton
        GroupSummaryEditorFormCancelButton
        GroupSummaryEditorFormItemsTabCaption
        GroupSummaryEditorFormOrderTabCaption
        GroupSummaryEditorSummaryMin
        GroupSummaryEditorSummaryMax
        GroupSummaryEditorSummaryAverage
        GroupSummaryEditorSummarySum
        GroupSummaryEditorSummaryCount
        WindowErrorCaption
        FindNullPrompt
        MenuColumnFilterModeDisplayText
        FindControlFindButton
        MenuColumnFindFilterHide
        MenuColumnFilterModeValue
        MenuColumnAutoFilterRowHide
        MenuColumnFindFilterShow
        MenuColumnAutoFilterRowShow
        MenuColumnFilterMode
        FindControlClearButton
        FilterControlNewItem
        MenuColumnBandCustomization
        MenuColumnCustomSummaryText
        MenuFooterAddSummaryItem
        MenuFooterClearSummaryItems
    End Enum

End Namespace

Namespace DevExpress.XtraPrinting.Localization

    ''' <summary>
    ''' Texts of the print preview. The base class answers in English; a subclass overrides
    ''' GetLocalizedString and is installed through Active.
    ''' </summary>
    Public Class PreviewLocalizer
        Private Shared activeValue As PreviewLocalizer

        ''' <summary>The localizer in use; a default English one when none was set.</summary>
        Public Shared Property Active As PreviewLocalizer
            Get
                If activeValue Is Nothing Then activeValue = New PreviewLocalizer
                Return activeValue
            End Get
            Set(value As PreviewLocalizer)
                activeValue = value
            End Set
        End Property

        Public Overridable ReadOnly Property Language As String
            Get
                Return "English"
            End Get
        End Property

        Public Overridable Function GetLocalizedString(ByVal id As PreviewStringId) As String
            ' The real PreviewLocalizer has an English text for each of its many ids; this stub
            ' knows only the seven members of its enum and answers any other value with
            ' id.ToString.
            Select Case id
                Case PreviewStringId.FirstPage
                    Return "First Page"
                Case PreviewStringId.PreviousPage
                    Return "Previous Page"
                Case PreviewStringId.NextPage
                    Return "Next Page"
                Case PreviewStringId.LastPage
                    Return "Last Page"
                Case PreviewStringId.PageOfPages
                    Return "Page {0} of {1}"
                Case PreviewStringId.ClosePreview
                    Return "Close Preview"
                Case PreviewStringId.NoDataToPrint
                    Return "There is no data to print."
                Case Else
                    Return id.ToString
            End Select
        End Function
    End Class

    ''' <summary>
    ''' The preview window's texts. The numbers are the ones DevXLocalPrintCls matches (CInt(id)).
    ''' </summary>
    Public Enum PreviewStringId
        ''' <summary>
        ''' Only these seven members exist, at the numbers given. A value cast from any other number
        ''' has no member name, so ToString gives its digits.
        ''' </summary>
        FirstPage = 26
        PreviousPage = 28
        NextPage = 30
        LastPage = 32
        ClosePreview = 38
        PageOfPages = 92
        NoDataToPrint = 109
    End Enum

End Namespace
