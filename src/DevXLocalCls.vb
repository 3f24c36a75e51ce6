' Supplies Russian text for the DevExpress XtraGrid's captions, menus, dialogs, hints and summary
' formats by subclassing GridLocalizer. The grid asks for each string by GridStringId, and
' GetLocalizedString answers from a single Select Case that maps every handled id to a fixed
' literal. Ids without a Case are passed to the base class. The class keeps no state, so each
' lookup depends only on the id. Strings holding {n} placeholders are composite format strings
' that the grid fills in, so their placeholder numbers must match the arguments the grid passes.
Imports DevExpress.XtraGrid.Localization

''' <summary>
''' Declares no fields; all behaviour is in the two overrides below. As with any GridLocalizer, its
''' strings are used only once an instance has been assigned to GridLocalizer.Active.
''' </summary>
Public Class DevXLocalCls
    Inherits GridLocalizer

    ''' <summary>
    ''' Reports a fixed language name for this localizer; GetLocalizedString never reads it, so
    ''' changing it alters no returned text.
    ''' </summary>
    Public Overrides ReadOnly Property Language() As String
        Get
            Return "Russian"
        End Get
    End Property

    ''' <summary>
    ''' Select Case tests the id against each Case in order and returns from the first match. Every
    ''' branch returns, so nothing after End Select runs. If an id were listed twice, the later Case
    ''' could never be reached, so change the existing branch rather than adding another one.
    ''' </summary>
    Public Overrides Function GetLocalizedString(ByVal id As GridStringId) As String
        Select Case id
            Case GridStringId.FileIsNotFoundError
                ' {0} is filled by the caller; with the argument grid.xml the result is "Файл
                ' grid.xml не найден".
                Return "Файл {0} не найден"
            Case GridStringId.ColumnViewExceptionMessage
                ' The leading space is part of the returned text and is kept as written.
                Return " Хотите исправить значение?"
            Case GridStringId.CustomizationCaption
                Return "Выбор колонок"
            Case GridStringId.CustomizationColumns
                Return "Колонки"
            Case GridStringId.CustomizationBands
                Return "Категории"
            Case GridStringId.PopupFilterAll
                Return "(Все)"
            Case GridStringId.PopupFilterCustom
                Return "(Условие...)"
            Case GridStringId.PopupFilterBlanks
                Return "(Пустые)"
            Case GridStringId.PopupFilterNonBlanks
                Return "(Непустые)"
            Case GridStringId.CustomFilterDialogFormCaption
                Return "Пользовательский автофильтр"
            Case GridStringId.CustomFilterDialogCaption
                Return "Показать только те строки, значения которых:"
            Case GridStringId.CustomFilterDialogRadioAnd
                Return "И"
            Case GridStringId.CustomFilterDialogRadioOr
                Return "ИЛИ"
            Case GridStringId.CustomFilterDialogOkButton
                ' Latin letters, the same text as the base wording.
                Return "OK"
            Case GridStringId.CustomFilterDialogClearFilter
                Return "Очистить фильтр"
            Case GridStringId.CustomFilterDialogCancelButton
                Return "Отмена"
            Case GridStringId.CustomFilterDialog2FieldCheck
                Return "Колонка"
            Case GridStringId.CustomFilterDialogConditionEQU
                Return "равно"
            Case GridStringId.CustomFilterDialogConditionNEQ
                Return "не равно"
            Case GridStringId.CustomFilterDialogConditionGT
                Return "больше"
            Case GridStringId.CustomFilterDialogConditionGTE
                Return "больше или равно"
            Case GridStringId.CustomFilterDialogConditionLT
                Return "меньше"
            Case GridStringId.CustomFilterDialogConditionLTE
                Return "меньше или равно"
            Case GridStringId.CustomFilterDialogConditionBlanks
                Return "пустые"
            Case GridStringId.CustomFilterDialogConditionNonBlanks
                Return "непустые"
            ' The "mask" conditions here and on the next Case are the ones the hint at the end of
            ' this dialog group explains with the _ and % wildcards.
            Case GridStringId.CustomFilterDialogConditionLike
                Return "соответствует маске"
            Case GridStringId.CustomFilterDialogConditionNotLike
                Return "не соответствует маске"
            Case GridStringId.CustomFilterDialogEmptyValue
                Return "(Введите значение)"
            Case GridStringId.CustomFilterDialogEmptyOperator
                Return "(Выберите оператор)"
            Case GridStringId.CustomFilterDialogHint
                ' The & joins the two literals with nothing added between them, so the '#' at the
                ' end of the first literal is followed directly by the second sentence. The '#' is
                ' returned unchanged with the rest.
                Return "Используйте _ для представления любого одиночного символа#" & _
                        "Используйте % для представления любой последовательности символов"

            'Колонки суммирования
            Case GridStringId.MenuFooterSum
                ' The words Сумма, Минимум, Максимум, Количество and Среднее are repeated below
                ' for the column summary menu and the group summary editor under other ids.
                ' Changing a term here does not update those other entries.
                Return "Сумма"
            Case GridStringId.MenuFooterMin
                Return "Минимум"
            Case GridStringId.MenuFooterMax
                Return "Максимум"
            Case GridStringId.MenuFooterCount
                Return "Количество"
            Case GridStringId.MenuFooterAverage
                Return "Среднее"
            Case GridStringId.MenuFooterNone
                Return "Нет"
            'Текст подстановка
            Case GridStringId.MenuFooterSumFormat
                ' '#' digits are optional, so the value is rounded to at most two decimals with no
                ' thousands separator: 1234.567 gives "Сумма=1234.57", 5 gives "Сумма=5", and 0
                ' gives "Сумма=" with nothing after the sign. The decimal separator follows the
                ' current culture.
                Return "Сумма={0:#.##}"
            Case GridStringId.MenuFooterMinFormat
                ' With no format specifier the value uses its default ToString for the current
                ' culture: 3.14159 gives "Минимум=3.14159" with no rounding.
                Return "Минимум={0}"
            Case GridStringId.MenuFooterMaxFormat
                Return "Максимум={0}"
            Case GridStringId.MenuFooterCountFormat
                ' Only the number is returned, so 42 is shown as "42". The group variant on the
                ' next Case adds a "Кол-во=" prefix.
                Return "{0}"
            Case GridStringId.MenuFooterCountGroupFormat
                Return "Кол-во={0}"
            Case GridStringId.MenuFooterAverageFormat
                ' Applies the same '#.##' rule as the sum format: 2.5 gives "Среднее=2.5" and 0
                ' gives "Среднее=".
                Return "Среднее={0:#.##}"
            Case GridStringId.MenuFooterCustomFormat
                ' {0} has no specifier, so the argument is printed as its default string.
                Return "Условие={0}"
            'Контекст элементов меню
            Case GridStringId.MenuColumnSortAscending
                Return "Сортировка по возрастанию"
            Case GridStringId.MenuColumnSortDescending
                Return "Сортировка по убыванию"
            Case GridStringId.MenuColumnRemoveColumn
                Return "Скрыть колонку"
            Case GridStringId.MenuColumnShowColumn
                Return "Показать колонку"
            Case GridStringId.MenuColumnClearSorting
                Return "Очистить сортировку"
            Case GridStringId.MenuColumnGroup
                Return "Группировать по этой колонке"
            Case GridStringId.FilterPanelCustomizeButton
                ' This is the same text as MenuColumnFilterEditor further down. The two are
                ' separate ids, and each has to be edited on its own.
                Return "Конструктор фильтра..."
            Case GridStringId.MenuColumnUnGroup
                Return "Разгруппировать"
            Case GridStringId.MenuColumnColumnCustomization
                ' Matches the CustomizationCaption text above, so the menu item and the
                ' customization window read alike.
                Return "Выбор колонок"
            Case GridStringId.MenuColumnBestFit
                Return "Подбор ширины"
            Case GridStringId.MenuColumnFilter
                Return "Фильтр"
            Case GridStringId.MenuColumnFilterEditor
                Return "Конструктор фильтра..."
            Case GridStringId.MenuColumnClearFilter
                Return "Очистить фильтр"
            Case GridStringId.MenuColumnBestFitAllColumns
                Return "Подбор ширины (все колонки)"
            Case GridStringId.MenuColumnResetGroupSummarySort
                Return "Очистить сортировку по итогам"
            Case GridStringId.MenuColumnGroupSummarySortFormat
                ' The placeholders reorder the grid's three arguments: with arguments X, Y and Z
                ' the result is "Y - 'X' - Z", and only the first argument is quoted. Keep all
                ' three indexes, because the grid supplies all three values.
                Return "{1} - '{0}' - {2}"
            Case GridStringId.MenuColumnSortGroupBySummaryMenu
                Return "Сортировка по итогам"
            Case GridStringId.MenuColumnGroupInterval
                Return "Интервал группы"
            Case GridStringId.MenuColumnGroupIntervalNone
                ' Uses the same word as MenuFooterNone, but under a different id, so each can
                ' change independently.
                Return "Нет"
            Case GridStringId.MenuColumnGroupIntervalDay
                Return "День"
            Case GridStringId.MenuColumnGroupIntervalMonth
                Return "Месяц"
            Case GridStringId.MenuColumnGroupIntervalYear
                Return "Год"
            Case GridStringId.MenuColumnGroupIntervalSmart
                Return "Умный"
            Case GridStringId.MenuColumnGroupSummaryEditor
                Return "Редатор итога группы..."
            Case GridStringId.MenuColumnExpressionEditor
                Return "Редактор выражения..."
            Case GridStringId.MenuGroupPanelFullExpand
                Return "Раскрыть группы"
            Case GridStringId.MenuGroupPanelFullCollapse
                Return "Свернуть группы"
            Case GridStringId.MenuGroupPanelClearGrouping
                Return "Разгруппировать"
            Case GridStringId.PrintDesignerBandedView
                Return "Настройка печати (Таблица с категориями)"
            Case GridStringId.PrintDesignerGridView
                Return "Настройка печати (Таблица)"
            Case GridStringId.PrintDesignerCardView
                Return "Настройка печати (Карточки)"
            Case GridStringId.PrintDesignerBandHeader
                Return "Категория"
            Case GridStringId.PrintDesignerDescription
                Return "Настроить опции печати для текущего представления."
            Case GridStringId.MenuColumnGroupBox
                Return "Область группировки"
            Case GridStringId.CardViewNewCard
                Return "Новая карточка"
            Case GridStringId.CardViewQuickCustomizationButton
                Return "Настроить"
            Case GridStringId.CardViewQuickCustomizationButtonFilter
                Return "Фильтр"
            Case GridStringId.CardViewQuickCustomizationButtonSort
                Return "Сортировать:"
            Case GridStringId.CardViewCaptionFormat
                ' With the argument 5 this gives "Карточка № 5".
                Return "Карточка № {0}"
            Case GridStringId.GridGroupPanelText
                Return "Поместите сюда заголовок колонки для группировки по этой колонке"
            Case GridStringId.GridNewRowText
                Return "Нажмите сюда, чтобы добавить новую строку"
            Case GridStringId.FilterBuilderOkButton
                Return "OK"
            Case GridStringId.FilterBuilderCancelButton
                Return "Отмена"
            Case GridStringId.FilterBuilderApplyButton
                Return "Применить"
            Case GridStringId.FilterBuilderCaption
                Return "Конструктор фильтра"
            Case GridStringId.GridOutlookIntervals
                ' The three literals are joined by & with no separator added, so characters at the
                ' literal boundaries matter. The trailing space in "В следующем " is the only
                ' thing that keeps that word apart from "месяце" on the next line. Keep that space
                ' when re-wrapping the source.
                Return "РаньшеВ прошлом месяцеРанее в этом месяцеТри недели назадДве недели назадНа прошлой неделеВчера" & _
                       "СегодняЗавтраНа следующей неделеЧерез две неделиЧерез три неделиПозднее в этом месяцеВ следующем " & _
                       "месяцеПозже,чем через месяц"
            Case GridStringId.CustomizationFormColumnHint
                ' The trailing space is part of the returned hint and is kept as written.
                Return "Перетащите колонки для настройки расположения "
            Case GridStringId.CustomizationFormBandHint
                ' It ends with a space, like the column hint above.
                Return "Перетащите полосы для настройки расположения "
            Case GridStringId.LayoutViewCloseZoomBtnHintClose
                Return "Восстановить изображение"
            Case GridStringId.LayoutViewCloseZoomBtnHintZoom
                Return "Детализировать"
            Case GridStringId.LayoutViewColumnModeBtnHint
                Return "Один столбец"
            Case GridStringId.LayoutViewMultiColumnModeBtnHint
                Return "Много столбцов"
            Case GridStringId.LayoutViewMultiRowModeBtnHint
                Return "Много строк"
            Case GridStringId.LayoutViewPanBtnHint
                Return "Панорамирование"
            Case GridStringId.LayoutViewRowModeBtnHint
                Return "Одна строка"
            Case GridStringId.LayoutViewSingleModeBtnHint
                Return "Одна карточка"
            Case GridStringId.LayoutViewCarouselModeBtnHint
                Return "Карусельный режим"
            Case GridStringId.LayoutViewCustomizeBtnHint
                Return "Настройка"
            Case GridStringId.LayoutViewButtonApply
                Return "Применить"
            Case GridStringId.LayoutViewButtonCustomizeHide
                Return "Скрыть настройку"
            Case GridStringId.LayoutViewButtonCustomizeShow
                Return "Показать настройку"
            Case GridStringId.LayoutViewButtonLoadLayout
                Return "Загрузить размещение..."
            Case GridStringId.LayoutViewButtonPreview
                Return "Показать больше карточек"
            Case GridStringId.LayoutViewButtonReset
                Return "Загрузить карточку-шаблон"
            Case GridStringId.LayoutViewButtonSaveLayout
                Return "Сохранить размещение"
            Case GridStringId.LayoutViewButtonShrinkToMinimum
                Return "Сжать карточку-шаблон"
            Case GridStringId.LayoutViewGroupCards
                Return "Карточки"
            Case GridStringId.LayoutViewGroupFields
                Return "Поля"
            Case GridStringId.LayoutViewGroupCaptions
                Return "Заголовки"
            Case GridStringId.LayoutViewGroupCustomization
                Return "Настройка"
            Case GridStringId.LayoutViewGroupHiddenItems
                Return "Скрыть элементы"
            Case GridStringId.LayoutViewGroupIndents
                Return "Отступ"
            Case GridStringId.LayoutViewGroupTreeStructure
                Return "Расположение дерева"
            Case GridStringId.LayoutViewGroupIntervals
                Return "Интервалы"
            Case GridStringId.LayoutViewLabelAllowFieldHotTracking
                Return "Отслеживание в реальном времени"
            Case GridStringId.LayoutViewLabelCaptionLocation
                Return "Размещение заголовка:"
            Case GridStringId.LayoutViewLabelCardArrangeRule
                Return "Упорядочить правила:"
            Case GridStringId.LayoutViewLabelCardEdgeAlignment
                Return "Выравнивание границы карточки:"
            Case GridStringId.LayoutViewLabelGroupCaptionLocation
                Return "Размещение заголовка группы:"
            Case GridStringId.LayoutViewLabelHorizontal
                Return "Горизонтальный интервал"
            Case GridStringId.LayoutViewLabelPadding
                Return "Заполнение"
            Case GridStringId.LayoutViewLabelScrollBarVisibility
                Return "Видимость полосы прокрутки:"
            Case GridStringId.LayoutViewLabelShowCardBorderIfCaptionHidden
                ' This is the same text as LayoutViewLabelShowFieldBorder below, so both border
                ' options carry identical labels.
                Return "Показать границу"
            Case GridStringId.LayoutViewLabelShowCardCaption
                Return "Показать заголовок"
            Case GridStringId.LayoutViewLabelShowCardExpandButton
                Return "Показать кнопку расширения"
            Case GridStringId.LayoutViewLabelShowFieldBorder
                Return "Показать границу"
            Case GridStringId.LayoutViewLabelShowFieldHint
                Return "Показать подсказку"
            Case GridStringId.LayoutViewLabelShowFilterPanel
                Return "Показать панель фильтра"
            Case GridStringId.LayoutViewLabelShowHeaderPanel
                Return "Показать панель заголовка"
            Case GridStringId.LayoutViewLabelShowLines
                Return "Показать линии"
            Case GridStringId.LayoutViewLabelSpacing
                Return "Расстановка"
            Case GridStringId.LayoutViewLabelTextAlignment
                Return "Выравнивание текста заголовка поля:"
            Case GridStringId.LayoutViewLabelTextIndent
                Return "Замещение текста"
            Case GridStringId.LayoutViewLabelVertical
                Return "Вертикальный интервал"
            Case GridStringId.LayoutViewLabelViewMode
                Return "Режим просмотра:"
            Case GridStringId.LayoutViewGroupLayout
                Return "Расположение"
            Case GridStringId.LayoutViewPageTemplateCard
                Return "Шаблон карточки"
            Case GridStringId.LayoutViewPageViewLayout
                Return "Вид расположения"
            Case GridStringId.LayoutViewGroupView
                Return "Вид"
            Case GridStringId.PrintDesignerLayoutView
                ' The text is returned exactly as written, including the space after the opening
                ' parenthesis.
                Return "Настройки печати( Вид расположения)"
            Case GridStringId.LayoutViewGroupPropertyGrid
                Return "Редактор свойств"
            Case GridStringId.LayoutViewCustomizationFormCaption
                Return "Настройка вида расположения"
            Case GridStringId.LayoutViewButtonCancel
                Return "Отмена"
            Case GridStringId.LayoutViewButtonOk
                Return "ОК"
            Case GridStringId.LayoutViewCustomizationFormDescription
                ' The first literal ends with ", " so the two pieces join into one sentence with a
                ' space at the seam.
                Return "Настройка расположения карточки путем перетаскивания и меню настройки, " & _
                       "и просмотр данных в окне настройке расположения"
            Case GridStringId.LayoutModifiedWarning
                Return "Расположение было изменено"
            Case GridStringId.LayoutViewCardCaptionFormat
                ' Takes two arguments in order: with 3 and 10 the result is "Карточка [3 из 10]".
                Return "Карточка [{0} из {1}]"
            Case GridStringId.LayoutViewFieldCaptionFormat
                ' A colon is appended to the argument: "Цена" gives "Цена:".
                Return "{0}:"

            Case GridStringId.MenuColumnSumSummaryText
                ' These column summary words are independent copies of the footer menu words at
                ' the top of the summary section.
                Return "Сумма"
            Case GridStringId.MenuColumnMinSummaryText
                Return "Минимум"
            Case GridStringId.MenuColumnMaxSummaryText
                Return "Максимум"
            Case GridStringId.MenuColumnCountSummaryText
                Return "Количество"
            Case GridStringId.MenuColumnAverageSummaryText
                Return "Среднее"
            Case GridStringId.MenuGroupPanelShow
                Return "Показать область группировки"
            Case GridStringId.MenuGroupPanelHide
                Return "Скрыть область группировки"
            Case GridStringId.GroupSummaryEditorFormCaption
                Return "Редактор итога группы"
            Case GridStringId.GroupSummaryEditorFormOkButton
                Return "ОК"
            Case GridStringId.GroupSummaryEditorFormCancelButton
                Return "Отмена"
            Case GridStringId.GroupSummaryEditorFormItemsTabCaption
                Return "Элементы"
            Case GridStringId.GroupSummaryEditorFormOrderTabCaption
                Return "Порядок"
            Case GridStringId.GroupSummaryEditorSummaryMin
                ' These are the group summary editor's own copies of the same five summary terms.
                Return "Минимум"
            Case GridStringId.GroupSummaryEditorSummaryMax
                Return "Максимум"
            Case GridStringId.GroupSummaryEditorSummaryAverage
                Return "Среднее"
            Case GridStringId.GroupSummaryEditorSummarySum
                Return "Сумма"
            Case GridStringId.GroupSummaryEditorSummaryCount
                Return "Количество"
            Case GridStringId.WindowErrorCaption
                Return "Ошибка"
            Case GridStringId.FindNullPrompt
                ' The second literal starts with a space, and that space is what separates the two
                ' sentences after the join.
                Return "Нажмите ENTER или Поиск, чтобы отобразить все строки." & _
                       " Введите текст и нажмите ENTER для поиска по строкам."
            Case GridStringId.MenuColumnFilterModeDisplayText
                ' This option and MenuColumnFilterModeValue below label the two choices shown
                ' under MenuColumnFilterMode.
                Return "Отображаемый текст"
            Case GridStringId.FindControlFindButton
                Return "Поиск"
            Case GridStringId.MenuColumnFindFilterHide
                Return "Скрыть панель поиска"
            Case GridStringId.MenuColumnFilterModeValue
                Return "Значение"
            Case GridStringId.MenuColumnAutoFilterRowHide
                Return "Скрыть строку авто-фильтра"
            Case GridStringId.MenuColumnFindFilterShow
                Return "Показать панель поиска"
            Case GridStringId.MenuColumnAutoFilterRowShow
                Return "Показать строку авто-фильтра"
            Case GridStringId.MenuColumnFilterMode
                Return "Режим фильтра"
            Case GridStringId.FindControlClearButton
                Return "Очистить"
            Case GridStringId.FilterControlNewItem
                Return "Добавить новый"
            Case GridStringId.MenuColumnBandCustomization
                Return "Выбор колонок и категорий"
            Case GridStringId.MenuColumnCustomSummaryText
                ' It follows the Sum/Min/Max/Count/Average summary texts above as a further
                ' choice, but it is handled separately from them.
                Return "Пользовательское"
            Case GridStringId.MenuFooterAddSummaryItem
                Return "Добавить новую сумму"
            Case GridStringId.MenuFooterClearSummaryItems
                Return "Очистить элементы"

            Case Else
                ' Any id without a Case gets the base localizer's text, so untranslated captions
                ' and format strings keep their wording and placeholders.
                Return MyBase.GetLocalizedString(id)
        End Select
    End Function
End Class
