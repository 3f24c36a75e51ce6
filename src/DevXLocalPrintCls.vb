Imports DevExpress.XtraPrinting.Localization

''' <summary>
''' Russian localizer for the XtraPrinting preview and export UI. Only GetLocalizedString is
''' overridden. Every PreviewStringId value not listed below falls through to the base class.
''' </summary>
Public Class DevXLocalPrintCls
    Inherits PreviewLocalizer
    ''' <summary>
    ''' This is the name the localizer reports. The class never checks the current UI culture, so
    ''' its texts are Russian wherever it is installed.
    ''' </summary>
    Public Overrides ReadOnly Property Language() As String
        Get
            ' The name is a fixed literal with no link to the table in GetLocalizedString.
            ' Changing it alters none of the returned texts, and adding or removing a Case needs
            ' no change here.
            Return "Russian"
        End Get
    End Property

    ''' <summary>
    ''' Maps each id to fixed Russian text; all other ids get the base class's text. Calling it has
    ''' no side effects, so repeated calls with the same id give the same string.
    ''' </summary>
    Public Overrides Function GetLocalizedString(ByVal id As PreviewStringId) As String
        ' Each listed Case assigns ss, and Case Else returns before reaching the final Return. So
        ' ss is never read without a value.
        Dim ss As String
        ' Ids are matched by their numeric value, not by member name. That ties the table to the
        ' numbering of PreviewStringId in the referenced library. If that numbering differs, these
        ' texts appear on other items and there is no compile error.
        Select Case CInt(id)
            ' Case order has no effect on the result, with one exception: a value listed twice
            ' matches only its first Case. A new entry must therefore use a number not already
            ' present, or it will never be reached.
            Case 3
                ' The Cases are not in numeric order, and related ids are spread across the table.
                ' To find or add an id, search for its number; its position in the listing tells
                ' nothing about its neighbours.
                ss = "Справка"
            Case 14
                ' No ellipsis follows these words, while the menu caption at 228 adds "..." to the
                ' same phrase. Every string is returned exactly as written, punctuation included,
                ' so the two ids show different text.
                ss = "Параметры страницы"
            Case 108
                ss = "Страницы"
            Case 89
                ' The colon is part of the literal, so any caller gets it with the colon attached.
                ' Ids 52, 367, 395, 399, 425 and 429 return the same word without one, each from
                ' its own Case.
                ss = "Масштаб:"
            Case 18
                ' Ids 18, 22, 384 and 414 all return this same word, each from its own Case.
                ' Rewording one of them leaves the other three showing the old text.
                ss = "Увеличить"
            Case 26
                ' The captions at 26, 28, 30 and 32 appear again word for word at 385 to 388, and
                ' with key names added at 415 to 418. Each copy is a separate literal and must be
                ' edited by itself.
                ss = "Первая страница"
            Case 28
                ss = "Предыдущая страница"
            Case 30
                ss = "Следующая страница"
            Case 109
                ' This sentence carries its own full stop, and the progress text at 110 carries
                ' its own ellipsis. Nothing in this method adds punctuation, so the literal is all
                ' the caller gets.
                ss = "Нет данных для вывода на печать."
            Case 110
                ss = "Создание документа..."
            Case 34
                ss = "Несколько страниц"
            Case 4
                ss = "Применить"
            Case 20
                ' Ids 20, 382 and 413 share this word through separate Cases. Giving one of them a
                ' new wording does not carry over to the others.
                ss = "Уменьшить"
            Case 22
                ss = "Увеличить"
            Case 12
                ' Ids 10, 12, 145, 364 and 377 all return this word. The captions at 229 and 408
                ' start with the same word but add an ellipsis or a key name, so they are
                ' different strings and are not matched by these Cases.
                ss = "Печать"
            Case 16
                ss = "Увеличение"
            Case 10
                ss = "Печать"
            Case 1
                ss = "Отмена"
            Case 38
                ss = "Закрыть просмотр"
            Case 36
                ' Ids 36 and 227 return the same single word. The longer phrases at 368 and 420
                ' describe the page background in other words and are separate literals.
                ss = "Фон"
            Case 40
                ss = "Колонтитулы"
            Case 2
                ss = "ОК"
            Case 90
                ' Ids 90 and 554 both return this text, and the parentheses belong to the string.
                ' Removing them from one id does not change the other.
                ss = "(нет)"
            Case 32
                ss = "Последняя страница"
            Case 111
                ' Ids 111 to 114 are printer error texts without any {n} index. No printer name or
                ' error detail can be placed into them, because they are returned as plain
                ' sentences.
                ss = "Сетевой принтер недоступен."
            Case 112
                ss = "Принтер не установлен."
            Case 113
                ss = "Неверное имя принтера. Проверьте настройки принтера."
            Case 114
                ss = "Ошибка при печати документа"
            Case 115
                ' vbCrLf puts a carriage return and a line feed between the two sentences. The
                ' returned string therefore holds two lines: first the paper-size warning, then
                ' the question whether to print.
                ss = "Выбранный принтер не поддерживает такой размер бумаги." & vbCrLf & "Печатать?"
            Case 116
                ss = "Предупреждение!"
            Case 6
                ss = "Просмотр"
            Case 8
                ss = "Настроить"
            Case 149
                ' Ids 149 and 150 give only the display names of the units. Nothing in this method
                ' converts between inches and millimetres or chooses which unit is used.
                ss = "Дюйм"
            Case 150
                ss = "мм"
            Case 151
                ' Ids 151 to 154 name the four margins in ascending id order: top, bottom, left,
                ' right. Keep that mapping if the wording changes, or a margin field will show the
                ' wrong side.
                ss = "Верхнее поле"
            Case 152
                ss = "Нижнее поле"
            Case 153
                ss = "Левое поле"
            Case 154
                ss = "Правое поле"
            Case 183
                ss = "Страница"
            Case 117
                ' Unlike the text at 115, this question stays on one line with no line break. If
                ' the text is split, a vbCrLf has to be added to the literal itself, as at 115.
                ss = "Одно или несколько полей лежат вне области печати. Продолжить?"
            ' The string is returned unformatted, so {0} and {1} must stay for whatever fills them
            ' in by position. With 3 and 12 the text reads "Страница 3 из 12".
            Case 92
                ss = "Страница {0} из {1}"
            Case 42
                ss = "Перемещать"
            Case 44
                ss = "Экспорт"
            Case 46
                ss = "Отправить по почте"
            Case 48
                ss = "Оглавление"
            Case 24
                ss = "Найти"
            Case 51
                ss = "Подложка"
            Case 225
                ' Ids 225 to 239 form an unbroken run of menu captions. Some of them, at 228, 229,
                ' 238 and 239, carry "..." inside the literal. The ellipsis is not added anywhere
                ' else.
                ss = "Файл"
            Case 226
                ss = "Вид"
            Case 227
                ss = "Фон"
            Case 228
                ss = "Параметры страницы..."
            Case 229
                ss = "Печать..."
            Case 230
                ss = "Печать на принтере по умолчанию"
            Case 231
                ss = "Экспорт"
            Case 232
                ss = "Отправить по почте"
            Case 233
                ss = "Выход"
            Case 234
                ss = "Панель инструментов"
            Case 235
                ss = "Строка состояния"
            Case 236
                ' Ids 236 and 237 form a hide and show pair. Swapping their texts would make each
                ' caption say the opposite of its id, and no other code here would catch it.
                ss = "Скрыть пробелы"
            Case 237
                ss = "Показать пробелы"
            Case 238
                ss = "Заливка..."
            Case 239
                ss = "Подложка..."
            Case 56
                ' Ids 56 to 71 are not all format names. Within that range, 57 returns a page
                ' layout caption and 60 a picture caption, and both are listed apart from the
                ' documents around them.
                ss = "Документ Adobe Acrobat"
            Case 59
                ss = "Текстовый документ"
            Case 62
                ss = "CSV файл"
            Case 64
                ss = "Документ MHT"
            Case 66
                ss = "Документ Excel"
            Case 67
                ' The counterpart at 220 describes the same Excel entry by the XLSX extension
                ' instead of a year. The two texts do not have to match, and neither one is
                ' derived from the other.
                ss = "Документ Excel 2007"
            Case 69
                ss = "Форматированный текст"
            Case 71
                ss = "Документ HTML"
            Case 60
                ss = "Картинка"
            Case 240
                ' Ids 240 to 243 are the zoom presets in id order: page width, text width, whole
                ' page and two pages.
                ss = "Ширина страницы"
            Case 241
                ss = "Ширина текста"
            Case 242
                ss = "Страница целиком"
            Case 243
                ss = "Две страницы"
            Case 57
                ss = "Макет страницы"
            ' This group carries the same format names as ids 56 to 71, but each id is looked up
            ' on its own. Rewording one group leaves the other unchanged.
            Case 215
                ss = "Документ Adobe Acrobat"
            Case 222
                ss = "Текстовый документ"
            Case 221
                ' This is an example of the two groups already differing: id 62 returns CSV файл,
                ' while 221 returns Документ CSV for the matching entry.
                ss = "Документ CSV"
            Case 217
                ss = "Документ MHT"
            Case 219
                ss = "Документ Excel"
            Case 220
                ss = "Документ Excel (XLSX)"
            Case 218
                ss = "Форматированный текст"
            Case 216
                ss = "Документ HTML"
            Case 73
                ' Ids 73 to 85 go up in steps of two, one per image format, in the order BMP, GIF,
                ' JPEG, PNG, TIFF, EMF, WMF. The same seven names appear as one comma-separated
                ' literal at 491 and 500.
                ss = "Картинка BMP"
            Case 75
                ss = "Картинка GIF"
            Case 77
                ss = "Картинка JPEG"
            Case 79
                ss = "Картинка PNG"
            Case 81
                ss = "Картинка TIFF"
            Case 83
                ss = "Картинка EMF"
            Case 85
                ss = "Картинка WMF"
            Case 224
                ' Id 224 has no counterpart among ids 56 to 71. That group names no XPS document,
                ' so a change here has no twin to keep in step.
                ss = "Документ XPS"
            Case 214
                ss = "Сохранение документа"
            Case 250
                ss = "От"
            Case 118
                ' Ids 118 and 119 report invalid input without any placeholder, so the rejected
                ' range or number never appears in them. The range message at 121, by contrast,
                ' takes both bounds through {0} and {1}.
                ss = "Указан неверный диапазон печати."
            Case 187
                ss = "Масштабировать"
            Case 199
                ' Ids 199 to 208 run in this order: four directions (horizontal, vertical, two
                ' diagonals), then vertical positions from bottom through middle to top, then
                ' horizontal positions from left through centre to right.
                ss = "По горизонтали"
            Case 200
                ss = "По вертикали"
            Case 201
                ss = "По диагонали сверху вниз"
            Case 202
                ss = "По диагонали снизу вверх"
            Case 203
                ss = "По нижнему краю"
            Case 204
                ss = "По середине"
            Case 205
                ss = "По верхнему краю"
            Case 206
                ss = "По левому краю"
            Case 207
                ss = "По центру"
            Case 208
                ss = "По правому краю"
            Case 184
                ' Ids 184 to 187 are picture options: choose, stretch, clip, and scale at 187.
                ' Each is its own literal, so the order of the Cases has no effect on how they are
                ' listed anywhere.
                ss = "Выбрать картинку"
            Case 185
                ss = "Растянуть"
            Case 186
                ss = "Обрезать"
            Case 188
                ' Ids 188 to 198 are upper-case stamp texts. The capitals are part of each
                ' literal; this method changes no letter case, so the returned text appears in
                ' capitals exactly as written.
                ss = "КАК МОЖНО СКОРЕЕ"
            Case 189
                ss = "КОНФИДЕНЦИАЛЬНО"
            Case 190
                ss = "КОПИЯ"
            Case 191
                ss = "НЕ КОПИРОВАТЬ"
            Case 192
                ss = "ЧЕРНОВИК"
            Case 193
                ss = "ОЦЕНКА"
            Case 194
                ss = "ОРИГИНАЛ"
            Case 195
                ss = "ЛИЧНОЕ"
            Case 196
                ss = "ОБРАЗЕЦ"
            Case 197
                ss = "СЕКРЕТНО"
            Case 198
                ss = "НЕОТЛОЖНО"
            Case 119
                ss = "Указано неверное число."
            Case 120
                ss = "[Шрифт не поддерживается]"
            Case 134
                ' The mode names DifferentFiles, SingleFile and SingleFilePageByPage stay in Latin
                ' script inside the Russian sentence. They are plain characters of the literal and
                ' are not looked up through any id.
                ss = "Документ не может быть экспортирован в поток в DifferentFiles режиме. Используйте SingleFile или SingleFilePageByPage режим."
            Case 135
                ss = "Выходной файл слишком велик. Попробуйте уменьшить число страниц, или разбить его на несколько документов"
            Case 136
                ss = "Файл вывода слишком велик для создания JPEG файла. Пожалуйста, выберите другой формат изображения или другой режим экспорта."
            Case 137
                ss = "Выходной файл слишком велик. Пожалуйста, попробуйте уменьшить разрешение изображения, или выберите другой режим экспорта"
            Case 138
                ' The limits of 65535 rows here and 255 columns at 139 are message text only. This
                ' method checks no row or column count, so editing the numbers changes the wording
                ' but not any limit.
                ss = "Создаваемый XLS файл слишком велик для формата XLS, т.к. содержит более 65535 строк. Пожалуйста, попробуйте вместо этого экспорт в XLSX."
            Case 139
                ss = "Создаваемый XLS файл слишком велик для формата XLS, т.к. содержит более 255 столбцов. Пожалуйста, попробуйте вместо этого экспорт в XLSX."
            Case 140
                ' The digit grouping is literal text. Id 140 writes 1 048 576 with spaces and 141
                ' writes 16,384 with a comma, and each is returned unchanged, with no number
                ' formatting applied.
                ss = "Создаваемый XLSX файл слишком велик для формата XLSX, т.к. содержит более 1 048 576 строк. Пожалуйста, попробуйте уменьшить число строк в отчете и экспортируйте в XLSX снова."
            Case 141
                ss = "Создаваемый XLSX файл слишком велик для формата XLSX, т.к. содержит более 16,384 столбцов. Пожалуйста, попробуйте уменьшить число столбцов в отчете и экспортируйте в XLSX снова."
            Case 142
                ' Ids 142 and 143 name the PRNX extension inside the sentence. The file dialog
                ' filter at 550 does not name an extension; it receives one through {0}.
                ss = "Указанный файл не имеет расширения PRNX. Продолжить?"
            Case 143
                ss = "Указанный файл не содержит корректных XML данных в PRNX формате. Загрузка остановлена."
            Case 209
                ss = "Поверх"
            Case 210
                ss = "Снизу"
            Case 211
                ss = "Все"
            Case 212
                ss = "Страницы:"
            Case 244
                ' Ids 244 to 248 return captions in brackets. The brackets and # signs are
                ' ordinary characters, not format indices, since no {n} appears and this method
                ' formats nothing.
                ss = "[Страница #]"
            Case 245
                ss = "[Страница # из # страниц]"
            Case 246
                ss = "[Дата печати]"
            Case 247
                ss = "[Время печати]"
            Case 248
                ss = "[Имя пользователя]"
            Case 251
                ss = "Панель"
            Case 252
                ss = "Главное меню"
            Case 253
                ss = "Статус"
            ' Both placeholders must survive translation. With 1 and 100 the message reads "Число
            ' должно быть от 1 и до 100."
            Case 121
                ss = "Число должно быть от {0} и до {1}."
            Case 122
                ss = "Это недопустимое измерение"
            Case 125
                ss = "Вы хотите открыть этот файл?"
            Case 255
                ss = "Установить в:"
            Case 257
                ss = "Подогнать"
            Case 258
                ss = "ширина страницы"
            Case 254
                ss = "Масштабирование"
            Case 256
                ' The string starts with a percent sign. The number shown next to it is not part
                ' of this literal and is not supplied by this class.
                ss = "% от нормального размера"
            Case 52
                ss = "Масштаб"
            Case 302
                ss = "Режим экспорта:"
            Case 303
                ss = "Один файл без разбивки на страницы"
            Case 304
                ss = "Один файл с разбивкой на страницы"
            Case 305
                ss = "Интервал страниц:"
            Case 306
                ss = "Экспорт водяных знаков"
            Case 259
                ' Ids 259, 299, 305 and 331 return Интервал страниц, while 321, 326 and 337 return
                ' Диапазон страниц for a similar label. Each id keeps its own wording, and the two
                ' phrasings are not linked.
                ss = "Интервал страниц:"
            Case 261
                ss = "Сжат"
            Case 262
                ss = "Показать диалог печати при открытии"
            Case 263
                ss = "Эти шрифты не встроены:"
            Case 265
                ss = "Качество изображения:"
            Case 266
                ' Ids 266 to 270 are image quality levels in ascending order, from lowest to best.
                ' Keep each id on its own level when rewording, or a choice will show a misleading
                ' name.
                ss = "Самое низкое"
            Case 267
                ss = "Низкое"
            Case 268
                ss = "Среднее"
            Case 269
                ss = "Высокое"
            Case 270
                ss = "Самое лучшее"
            Case 271
                ' Ids 271 to 275 and 344 to 350 are document property labels, and each ends in a
                ' colon. Title, subject and keywords appear in both groups, and title again at
                ' 296, each from a separate Case.
                ss = "Автор:"
            Case 272
                ss = "Приложение:"
            Case 273
                ss = "Название:"
            Case 274
                ss = "Предмет:"
            Case 275
                ss = "Ключевые слова:"
            ' The same export-mode wording appears under separate ids here and at 302 to 304, 318
            ' to 320, 322 to 325 and 327 to 330. A change in wording has to be repeated in every
            ' one of those Cases.
            Case 291
                ss = "Режим экспорта:"
            Case 292
                ss = "Один файл без разбивки на страницы"
            Case 293
                ss = "Один файл с разбивкой на страницы"
            Case 294
                ss = "Каждая страница в отдельном файле"
            Case 295
                ss = "Набор символов:"
            Case 296
                ss = "Название:"
            Case 297
                ss = "Убрать возврат коретки"
            Case 299
                ss = "Интервал страниц:"
            Case 300
                ss = "Ширина границы страницы:"
            Case 301
                ss = "Цвет границы страницы:"
            Case 307
                ss = "Разделитель текста:"
            Case 309
                ss = "Кодировка:"
            Case 314
                ss = "Показать линии сетки"
            Case 315
                ss = "Экспортировать значения используя их формат"
            Case 316
                ss = "Экспорт гиперссылок"
            Case 327
                ss = "Режим экспорта:"
            Case 328
                ss = "Один файл без разбивки на страницы"
            Case 329
                ss = "Один файл с разбивкой на страницы"
            Case 330
                ss = "Каждая страница в отдельном файле"
            Case 331
                ss = "Интервал страниц:"
            Case 332
                ss = "Ширина границы страницы:"
            Case 333
                ss = "Цвет границы страницы:"
            Case 335
                ' Id 335 is listed before 334. This has no effect, because each number appears in
                ' exactly one Case and the match is by value.
                ss = "Разрешающая способность (dpi):"
            Case 334
                ss = "Формат изображения:"
            Case 337
                ss = "Диапазон страниц:"
            Case 338
                ss = "Опции сжатия:"
            Case 339
                ' Ids 339 to 343 are compression levels. Id 336 further down returns Сжатый under
                ' its own Case and is not part of this run.
                ss = "Не сжатый"
            Case 340
                ss = "Нормальный"
            Case 341
                ss = "Максимально"
            Case 342
                ss = "Быстро"
            Case 343
                ss = "Супер быстро"
            Case 344
                ss = "Разработчик:"
            Case 345
                ss = "Категория:"
            Case 346
                ss = "Название:"
            Case 347
                ss = "Предмет:"
            Case 348
                ss = "Ключевые слова:"
            Case 349
                ss = "Версия:"
            Case 350
                ss = "Описание:"
            Case 351
                ss = "Выберите папку для сохранения документов для экспорта:"
            Case 352
                ' Ids 352 to 362 are option dialog titles, one per format. The title for the
                ' native format sits apart at 361 and follows the same pattern.
                ss = "Опции экспорта PDF"
            Case 353
                ss = "Опции экспорта XLS"
            Case 354
                ss = "Опции экспорта XLSX"
            Case 355
                ss = "Опции экспорта текста"
            Case 356
                ss = "Опции экспорта CSV"
            Case 357
                ss = "Опции экспорта изображения"
            Case 358
                ss = "Опции экспорта HTML"
            Case 359
                ss = "Опции экспорта MHT"
            Case 360
                ss = "Опции экспорта RTF"
            Case 362
                ss = "Опции экспорта XPS"
            ' The four indices must keep their order, because they are filled by position. With
            ' 10, 20, 15 and 15 the text reads "Верх:10 Низ:20 Лево: 15 Право: 15".
            Case 548
                ss = "Верх:{0} Низ:{1} Лево: {2} Право: {3}"
            ' With 210 and 297 the result is "210 x 297". The spaces around x are part of the
            ' returned text.
            Case 549
                ss = "{0} x {1}"
            Case 364
                ' Ids 364 to 371 are short group names. Id 370, which returns Документ, is listed
                ' much further down but belongs to the same numeric run.
                ss = "Печать"
            Case 365
                ss = "Настройки страницы"
            Case 366
                ss = "Управление"
            Case 367
                ss = "Масштаб"
            Case 368
                ss = "Фон страницы"
            Case 369
                ss = "Экспорт"
            Case 371
                ss = "Закладки"
            Case 373
                ss = "Найти"
            Case 374
                ' Id 374 returns Указатель alone, while 405 returns Указатель мыши. They are
                ' separate literals, so aligning them means editing both.
                ss = "Указатель"
            Case 375
                ss = "Ручная настройка"
            Case 376
                ss = "Опции"
            Case 377
                ss = "Печать"
            Case 378
                ss = "Быстрая печать"
            Case 379
                ss = "Настройка полей..."
            Case 380
                ss = "Колонтитулы"
            Case 381
                ss = "Увеличитель"
            Case 382
                ss = "Уменьшить"
            Case 384
                ss = "Увеличить"
            Case 385
                ss = "Первая страница"
            Case 386
                ss = "Предыдущая страница"
            Case 387
                ss = "Следующая страница"
            Case 388
                ss = "Последняя страница"
            Case 389
                ' Ids 389 and 419 say Много страниц, while 34 says Несколько страниц. These ids
                ' are independent and do not need to share wording.
                ss = "Много страниц"
            Case 390
                ss = "Цвет страницы"
            Case 391
                ss = "Водяной знак"
            Case 392
                ss = "Экспортировать в"
            Case 393
                ss = "E-Mail как"
            Case 394
                ss = "Закрыть предпросмотр печати"
            Case 395
                ss = "Масштаб"
            Case 396
                ss = "Направление"
            Case 397
                ss = "Размер"
            Case 398
                ss = "Поля"
            Case 399
                ss = "Масштаб"
            Case 402
                ss = "Схема документа"
            Case 404
                ss = "Найти"
            Case 405
                ss = "Указатель мыши"
            Case 406
                ss = "Ручная настройка"
            Case 407
                ss = "Опции"
            ' The key names in these captions are text only. Nothing in this class binds a key, so
            ' editing them changes only what is displayed.
            Case 408
                ss = "Печать (Ctrl+P)"
            Case 409
                ss = "Быстрая печать"
            Case 410
                ss = "Настройки страницы"
            Case 411
                ss = "Заголовок и нижний колонтинтул"
            Case 412
                ss = "Увеличитель"
            Case 413
                ss = "Уменьшить"
            Case 414
                ss = "Увеличить"
            Case 415
                ss = "Первая страница (Ctrl+Home)"
            Case 416
                ss = "Предыдущая страница (PageUp)"
            Case 417
                ss = "Следующая страница (PageDown)"
            Case 418
                ss = "Последняя страница (Ctrl+End)"
            Case 419
                ss = "Много страниц"
            Case 420
                ss = "Цвет фона"
            Case 421
                ss = "Водяной знак"
            Case 422
                ss = "Экспорт в..."
            Case 423
                ss = "E-Mail как..."
            Case 424
                ss = "Закрыть предпросмотр печати"
            Case 425
                ss = "Масштаб"
            Case 426
                ss = "Положение страницы"
            Case 427
                ss = "Размер страницы"
            Case 428
                ss = "Поля страницы"
            Case 429
                ss = "Масштаб"
            Case 430
                ss = "Настройки страницы"
            Case 433
                ' Each description from 433 to 463 sits 31 ids above its short caption from 402 to
                ' 432. For example, 441 describes the page setup caption at 410, and 462 the save
                ' caption at 431. A new caption needs its description at the matching offset.
                ss = "Открыть схему документа, которая позволит быстрее разобраться в структуре документа."
            Case 435
                ss = "Запуск диалогового окна поиска для нахождения текста в документе."
            Case 436
                ss = "Отобразить указатель мыши."
            Case 437
                ss = "Разрешить ручную прокрутку для просмотра страниц."
            Case 438
                ss = "Открытие диалогового окна для изменения настроек печати."
            Case 439
                ss = "Выберите принтер, количество копий и другие необходимые настройки перед печатью."
            Case 440
                ss = "Отправить документ на распечатку без сделанных изменений."
            Case 441
                ss = "Вызов диалога настроек страницы."
            Case 442
                ss = "Редактировать заголовок и нижний колонтинтул документа."
            Case 443
                ss = "Запуск увеличителя. Нажатие на масштаб приводит к тому, что документ становится увеличенным, повторное нажатие приводит его к нормальному состоянию."
            Case 444
                ss = "Уменьшить для отображения большего количества страниц."
            Case 445
                ss = "Увеличить для лучшего просмотра документа."
            Case 446
                ss = "Переход на первую страницу документа."
            Case 447
                ss = "Переход на предыдущую страницу документа."
            Case 448
                ss = "Переход на следующую страницу документа."
            Case 449
                ss = "Переход на последнюю страницу документа."
            Case 450
                ss = "Выберите положение страницы для предпросмотра."
            Case 451
                ss = "Выберите цвет для фона документа."
            Case 452
                ss = "Вставьте ореол текста или изображения за содержимым страницы.Это позволит указать на важность документа."
            Case 453
                ss = "Экспортировать текущий документ в один из доступных форматов, и сохранить его на диске."
            Case 454
                ss = "Экспортировать текущий документ в один из доступных форматов, и добавить на e-mail."
            Case 455
                ss = "Закрыть предпросмотр печати документа."
            Case 456
                ss = "Растяжение или сжатие выводимого на печать."
            Case 457
                ss = "Переключение между вертикальным и горизонтальным расположением страницы."
            Case 458
                ss = "Выберите размер бумаги для документа."
            Case 459
                ss = "Выбор размеров поля для документа. Для применения настроек для поля, выберите Настройки полей."
            Case 460
                ss = "Выберите уровень масштабирования для предпросмотра документа."
            Case 461
                ss = "Вызов диалога настроек страницы."
            Case 464
                ' Ids 464 to 473 are listed out of numeric order, with 471 and 470 before 468. As
                ' with every Case here, position has no effect.
                ss = "PDF файл"
            Case 465
                ss = "HTML файл"
            Case 466
                ss = "MHT файл"
            Case 471
                ss = "Текстовый файл"
            Case 470
                ss = "CSV файл"
            Case 468
                ss = "Excel файл"
            Case 469
                ' The extension appears as (.XLSX) with a dot here and as (XLSX) without one at
                ' 478. Each literal is returned as written.
                ss = "Excel файл (.XLSX)"
            Case 467
                ss = "RTF файл"
            Case 472
                ss = "Файл изображения"
            Case 473
                ss = "XPS Файл"
            ' This group has the same wording as ids 464 to 473 under separate ids, so the two
            ' groups must be kept in step by hand.
            Case 474
                ss = "PDF файл"
            Case 480
                ss = "Текстовый файл"
            Case 479
                ss = "CSV файл"
            Case 475
                ss = "MHT файл"
            Case 477
                ss = "Excel файл"
            Case 478
                ss = "Excel файл (XLSX)"
            Case 476
                ss = "RTF файл"
            Case 481
                ss = "Файл изображения"
            Case 482
                ' This literal differs from 473 in word order and also ends with a space, which is
                ' returned as part of the text.
                ss = "Файл XPS "
            Case 536
                ' Ids 536 and 537 name the two orientations. The matching longer descriptions are
                ' at 542 and 543.
                ss = "Вертикально"
            Case 537
                ss = "Горизонтально"
            Case 538
                ' Ids 538 to 541 are margin presets, repeated word for word at 544 to 547 in
                ' separate Cases.
                ss = "Нормальный"
            Case 539
                ss = "Узкий"
            Case 540
                ss = "Умеренный"
            Case 541
                ss = "Широкий"
            Case 483
                ss = "Формат Adobe Portable Document"
            Case 484
                ss = "Web страница"
            Case 485
                ss = "Открытый текст"
            Case 486
                ss = "Текстовые значения через запятую"
            Case 487
                ss = "Веб-страница в одном файле"
            Case 488
                ss = "Книга Microsoft Excel"
            Case 489
                ss = "Книга Microsoft Excel 2007"
            Case 490
                ss = "Форматированный текст"
            Case 491
                ' The image formats are one literal with commas, not a list. This method does not
                ' split it into separate entries.
                ss = "BMP, GIF, JPEG, PNG, TIFF, EMF, WMF"
            Case 492
                ss = "XPS"
            ' This group has the same descriptions as ids 483 to 492, apart from the RTF entry.
            ' They are separate ids, so a change to one group does not reach the other.
            Case 493
                ss = "Формат Adobe Portable Document"
            Case 494
                ss = "Открытый текст"
            Case 495
                ss = "Текстовые значения через запятую"
            Case 496
                ss = "Веб-страница в одном файле"
            Case 497
                ss = "Книга Microsoft Excel"
            Case 498
                ss = "Книга Microsoft Excel 2007"
            Case 499
                ss = "Rich Text Format"
            Case 500
                ss = "BMP, GIF, JPEG, PNG, TIFF, EMF, WMF"
            Case 501
                ss = "XPS"
            Case 542
                ' The leading space belongs to the literal for both 542 and 543 and is returned
                ' with it.
                ss = " Описание портретной ориентации"
            Case 543
                ss = " Описание альбомной ориентации"
            Case 544
                ss = "Нормальный"
            Case 545
                ss = "Узкий"
            Case 546
                ss = "Умеренный"
            Case 547
                ss = "Широкий"
            Case 126
                ss = "Экспорт"
            Case 502
                ' The export run from 502 to 510 has nine formats, and the e-mail run from 511 to
                ' 518 has eight, with no HTML entry. So 503 is HTML but 512 is text. The
                ' descriptions at 519 to 527 and 528 to 535 follow the same pattern.
                ss = "Экспорт в PDF"
            Case 503
                ss = "Экспорт в HTML"
            Case 504
                ss = "Экспорт в Text"
            Case 505
                ss = "Экспорт в CSV"
            Case 506
                ss = "Экспорт в MHT"
            Case 507
                ss = "Экспорт в XLS"
            Case 508
                ss = "Экспорт в XLSX"
            Case 509
                ss = "Экспорт в RTF"
            Case 510
                ss = "Экспорт в Image"
            Case 511
                ss = "E-Mail как PDF"
            Case 512
                ss = "E-Mail как текст"
            Case 513
                ss = "E-Mail как CSV"
            Case 514
                ss = "E-Mail как MHT"
            Case 515
                ss = "E-Mail как XLS"
            Case 516
                ss = "E-Mail как XLSX"
            Case 517
                ss = "E-Mail как RTF"
            Case 518
                ss = "E-Mail как изображение"
            ' These longer texts follow the same format order as the shorter captions at 502 to
            ' 518. Each format has its own id in both groups, so adding a format means adding two
            ' Cases.
            Case 519
                ss = "Экспорт документа в PDF  и сохранение его на диске."
            Case 520
                ss = "Экспорт документа в HTML  и сохранение его на диске."
            Case 521
                ss = "Экспорт документа в Text  и сохранение его на диске."
            Case 522
                ss = "Экспорт документа в CSV и сохранение его на диске."
            Case 523
                ss = "Экспорт документа в MHT и сохранение его на диске."
            Case 524
                ss = "Экспорт документа в XLS  и сохранение его на диске."
            Case 525
                ss = "Экспорт документа в XLSX  и сохранение его на диске."
            Case 526
                ss = "Экспорт документа в RTF  и сохранение его на диске."
            Case 527
                ss = "Экспорт документа в Image  и сохранение его на диске."
            Case 528
                ss = "Экспорт документа в PDF и добавление его в e-mail."
            Case 529
                ss = "Экспорт документа в Text и добавление его в e-mail."
            Case 530
                ss = "Экспорт документа в CSV и добавление его на e-mail."
            Case 531
                ss = "Экспорт документа в MHT и добавление его в e-mail."
            Case 532
                ss = "Экспорт документа в XLS и добавление его в e-mail."
            Case 533
                ss = "Экспорт документа в XLSX и добавление его в e-mail"
            Case 534
                ss = "Экспорт документа в RTF и добавление его в e-mail."
            Case 535
                ss = "Экспорт документа в Image и добавление его в e-mail."
            Case 363
                ss = "Предпросмотр печати"
            Case 383
                ss = "Точный:"
            Case 127
                ' Id 127 mentions a bar code. Ids 128 to 130 are further input error texts without
                ' placeholders.
                ss = "Границы управления являются слишком маленькими для штрихового кода"
            Case 128
                ss = "В тексте есть запрещенные символы"
            Case 129
                ss = "Недопустимый текстовый формат"
            Case 130
                ' The figure of 1033 bytes is message text only. This method enforces no length
                ' limit.
                ss = "Двоичные данные не могут быть длиннее 1033 байт."
            Case 131
                ss = "Закончен поиск по документу"
            ' The trailing space is part of the returned text. Trimming it would join this text
            ' directly to anything placed after it.
            Case 132
                ss = "Найденное общее количество: "
            Case 133
                ss = "Готов"
            Case 308
                ' Ids 307 to 313 belong to text export. Id 308 is a separator name written in
                ' capitals, and 312 and 313 are the two modes that follow the label at 311.
                ss = "ТАБУЛИРОВАТЬ"
            Case 310
                ss = "Цитата строки с разделителями"
            Case 311
                ss = "Режим экспорта текста:"
            Case 312
                ss = "Значение"
            Case 313
                ss = "Текст"
            Case 370
                ss = "Документ"
            Case 400
                ' Ids 400, 431 and 462 are the save caption, the caption with its key name, and
                ' the description, each 31 apart. Ids 401, 432 and 463 form the same set for
                ' opening a file.
                ss = "Сохранить"
            Case 401
                ss = "Открыть"
            Case 431
                ss = "Сохранить (Ctrl + S)"
            Case 432
                ss = "Открыть (Ctrl + O)"
            Case 462
                ss = "Сохранить документ."
            Case 463
                ss = "Открыть документ."
            Case 223
                ' Ids 223 and 361 name the native format. Its extension reaches the filter at 550
                ' through {0} rather than appearing in either text.
                ss = "Родной формат"
            Case 336
                ss = "Сжатый"
            Case 361
                ss = "Опции родного формата"
            ' This uses Windows Forms file dialog filter syntax, which is alternating description
            ' and pattern segments separated by "|". The segment count must stay even. {0} appears
            ' twice and takes the same value both times. With an extension such as .prnx it yields
            ' "Файлы документа для предпросмотра (*.prnx)|*.prnx|Все файлы (*.*)|*.*".
            Case 550
                ss = "Файлы документа для предпросмотра (*{0})|*{0}|Все файлы (*.*)|*.*"
            Case 551
                ss = "Открыть"
            Case 53
                ' Ids 53 and 54 are the open and save titles. Ids 401 and 551 both return the
                ' shorter Открыть, each from its own Case.
                ss = "Открыть документ"
            Case 54
                ss = "Сохранить документ"
            Case 317
                ss = "Имя листа:"
            Case 49
                ss = "Параметры"
            Case 372
                ss = "Параметры"
            Case 403
                ss = "Параметры"
            Case 434
                ss = "Открыть панель параметров для задания значений в параметров отчета"
            ' This is the same text as id 92 but a separate id. Editing either one leaves the
            ' other as it is.
            Case 88
                ss = "Страница {0} из {1}"
            Case 145
                ' Id 145 returns the same word as 10 and 12, through its own Case.
                ss = "Печать"
            Case 155
                ' Ids 155 to 181 are shape names in consecutive order. Id 93, listed right after
                ' them, is numerically apart and is not a shape.
                ss = "Прямоугольник"
            Case 156
                ss = "Эллипс"
            Case 157
                ss = "Стрелка"
            Case 158
                ss = "Стрелка вверх"
            Case 159
                ss = "Стрелка вниз"
            Case 160
                ss = "Стрелка влево"
            Case 161
                ss = "Стрелка вправо"
            Case 162
                ss = "Многоугольник"
            Case 163
                ss = "Треугольник"
            Case 164
                ss = "Квадрат"
            Case 165
                ss = "Пятиугольник"
            Case 166
                ss = "Шестиугольник"
            Case 167
                ss = "Восьмиугольник"
            Case 168
                ss = "Звезда"
            Case 169
                ' Ids 169 to 173 carry their point counts as digits in the text: 3, 4, 5, 6 and 8.
                ' No count is inserted at run time.
                ss = "3-лучевая звезда"
            Case 170
                ss = "4-лучевая звезда"
            Case 171
                ss = "5-лучевая звезда"
            Case 172
                ss = "6-лучевая звезда"
            Case 173
                ss = "8-лучевая звезда"
            Case 174
                ' Ids 174 to 178 are line variants: plain, slanted, reverse slant, horizontal and
                ' vertical.
                ss = "Линия"
            Case 175
                ss = "Наклонная линия"
            Case 176
                ss = "Линия с обратным наклоном"
            Case 177
                ss = "Горизонтальная линия"
            Case 178
                ss = "Вертикальная линия"
            Case 179
                ss = "Крест"
            Case 180
                ss = "Фигурная скобка"
            Case 181
                ss = "Скобка"
            Case 93
                ss = "Стоп"
            Case 318
                ss = "Режим экспорта:"
            Case 319
                ss = "Один файл без разбивки на страницы"
            Case 320
                ' This group has three mode texts where the others have four. There is no paged
                ' single-file entry between 318 and 321.
                ss = "Каждая страница в отдельном файле"
            Case 321
                ss = "Диапазон страниц:"
            Case 322
                ss = "Режим экспорта:"
            Case 323
                ss = "Один файл без разбивки на страницы"
            Case 324
                ss = "Один файл с разбивкой на страницы"
            Case 325
                ss = "Каждая страница в отдельном файле"
            Case 326
                ss = "Диапазон страниц:"
            ' {0} must stay in the sentence, since the text is returned unformatted and the value
            ' is supplied elsewhere.
            Case 144
                ss = "Эта страница не пронумерована {0} в этом документе."
            Case 276
                ' Ids 276 and 279 both return Нет. Each starts its own option list: 276 to 278 for
                ' resolution, where 150 dpi is literal text, and 279 to 283 for allowed changes.
                ss = "Нет"
            Case 277
                ss = "Низкое разрешение (150 dpi)"
            Case 278
                ss = "Высокое разрешение"
            Case 279
                ss = "Нет"
            Case 280
                ss = "Вставка, удаление и вращение страниц"
            Case 281
                ss = "Заполнение в полях формы и подписывая существующие поля сигнатуры"
            Case 282
                ss = "Комментарий, заполняя в полях формы, и подписывая существующие поля сигнатуры..."
            Case 283
                ss = "Любой кроме выделения страниц"
            Case 284
                ' Ids 284 to 290 are password texts: a title, a prompt and a label for the open
                ' password, the same three for the permissions password, and 290 for a mismatch.
                ss = "Подтверждать пароль открытия документа"
            Case 285
                ss = "Пожалуйста подтвердите пароль. Обратите внимание на пароль. Это необходимо для открытия документа."
            Case 286
                ss = "Пароль для открытия документа:"
            Case 287
                ss = "Подтверждать пароль прав доступа"
            Case 288
                ss = "Пожалуйста подтвердите пароль прав доступа. Обратите внимание на пароль. Вы будете нуждаться в этом, чтобы изменить эти параметры настройки в будущем."
            Case 289
                ss = "Пароль прав доступа:"
            Case 290
                ss = "Пароль не соответствует. Пожалуйста введите пароль снова."
            Case 264
                ' This label goes with 552, the open-password text, and 553, the permissions text,
                ' both listed further down.
                ss = "Защита паролем:"
            Case 556
                ss = "Перегрузить"
            Case 557
                ' Id 557 returns the same word as 49, 372 and 403, each from a separate Case.
                ss = "Параметры"
            Case 555
                ss = "Подтвердить"
            Case 298
                ss = "Встраивать изображения в HTML"
            Case 260
                ' Ids 298 and 260 are image export options. Id 260 spells the format as Jpeg
                ' inside the literal.
                ss = "Конвертировать изображения в Jpeg"
            Case 554
                ss = "(нет)"
            Case 553
                ss = "Разрешения"
            Case 552
                ss = "Пароль на открытие документа"
            Case 146
                ' Id 146 is the last listed Case. Any new Case has to go above Case Else, because
                ' Case Else must be the final clause of a Select Case.
                ss = "Путь слишком длинный. Попробуйте его сократить."
            ' Any other id gets the base localizer's text.
            Case Else
                ' MyBase calls the PreviewLocalizer implementation directly, not this override, so
                ' there is no recursion. For example, id 5, which no Case lists, returns whatever
                ' text the base class gives for it.
                Return MyBase.GetLocalizedString(id)
        End Select
        ' This is reached only from a listed Case, all of which assign ss.
        Return ss
    End Function
End Class
