' Manages an inventory of electronic components kept as one 40-line text file per part in a fixed
' data folder, shown on the Electronics form and edited through the AddElement and AddDescr
' dialogs. GetDatFiles3 lists the files, and ShowAll3 reads each one through the hidden
' txtOpenFiles box to fill ListFiles, ListBox1, ListName, ListFind and the grid together, so one
' index names the same record in the first three lists and grid rows follow ListFind item by item.
' SearchInEl and LoadByCat narrow ListFind, ShowAll32 refills the grid from it, and DataRead3 then
' opens the chosen row into the form and the module fields. EditArticlesAndSave and
' SaveArticlesMainData3 write the record back; NameopenedF3 and OpenedFileName3 decide between
' overwriting the opened file and creating a new one, and GetVreme3 supplies the stamps. Smaller
' helpers keep a library of ten-line descriptions, show the part picture, open its data sheet and
' copy pictures to a separate folder.
Imports System.IO

Module Module3

    Public CreateDate3 As String
    Public UpdDate3 As String
    Public ReadCat013 As String
    Public ReadCat023 As String
    Public ReadCat033 As String
    Public ReadCat043 As String
    ''' <summary>
    ''' Name of the file the next save writes, relative to the electronic data folder.
    ''' SaveArticlesMainData3 takes it from OpenedFileName3 or from a newly generated name.
    ''' </summary>
    Public SaveFileName3 As String
    ''' <summary>
    ''' File name of the record last opened by DataRead3 or last written by SaveArticlesMainData3;
    ''' an overwrite targets this name.
    ''' </summary>
    Public OpenedFileName3 As String
    ''' <summary>
    ''' True once a record is open or has just been saved. It makes GetVreme3 keep the creation
    ''' stamp and SaveArticlesMainData3 reuse OpenedFileName3.
    ''' </summary>
    Public NameopenedF3 As Boolean = False
    Public PowerSupp As String = 0
    Public ElectronicOpen As Boolean = False
    ''' <summary>
    ''' Selects the branch of EditArticlesAndSave: False edits the grid's current row and its file,
    ''' True adds a new record.
    ''' </summary>
    Public NewRecord As Boolean = False
    ''' <summary>
    ''' Text that SearchInEl and LoadByCat match against the ListBox1 entries.
    ''' </summary>
    Public SearchElectronic As String
    ''' <summary>
    ''' Search1 and Search2 become True when a LoadByCat pass finds a match. SearchInEl fills the
    ''' grid only if one of them is True, and nothing in this module sets them back to False.
    ''' </summary>
    Public Search1 As Boolean = False
    Public Search2 As Boolean = False
    Public filetocopy3 As String
    ''' <summary>
    ''' Count of pictures MovePics3 has handled, held as text. Adding 1 converts it to a number and
    ''' stores the sum back as text, and the final &gt; 0 test compares it as a number.
    ''' </summary>
    Public CountImage3 As String
    ''' <summary>
    ''' Destination path of the picture copy inside the electronic_images folder.
    ''' </summary>
    Public NewCopy As String
    ''' <summary>
    ''' Index of the record line ShowAll3 puts into ListBox1 for searching. The values 9 and 10 also
    ''' switch LoadByCat to exact matching.
    ''' </summary>
    Public options As Integer
    ''' <summary>
    ''' Whole record text that SaveArticlesMainData3 builds before writing it in one go.
    ''' </summary>
    Public savedata4 As String
    Public dgvOne As String
    Public dgvTwo As String
    Public dgvThree As String
    Public dgvFour As String
    Public dgvFive As String
    Public dgvSix As String
    Public dgvSeven As String
    ''' <summary>
    ''' Ten-line description text that SaveLibrary builds before writing it.
    ''' </summary>
    Public Library As String

    ''' <summary>
    ''' Fills the main-type list on the Electronics form. Index 0 is the all-types entry and each
    ''' later index is one type, the order LoadSubType1 depends on. The list is appended to without
    ''' clearing, so it must start empty. Index 0 is selected at the end.
    ''' </summary>
    Function LoadMainTypes() As Integer
        Electronics.ListOpenCat1.Items.Add("---ВСИЧКИ---")
        Electronics.ListOpenCat1.Items.Add("РЕЗИСТОРИ")
        Electronics.ListOpenCat1.Items.Add("КОНДЕНЗАТОРИ")
        Electronics.ListOpenCat1.Items.Add("ДРОСЕЛИ")
        Electronics.ListOpenCat1.Items.Add("ОПТОЕЛЕМЕНТИ")
        Electronics.ListOpenCat1.Items.Add("ДИОДИ")
        Electronics.ListOpenCat1.Items.Add("ВАРИСТОРИ")
        Electronics.ListOpenCat1.Items.Add("ТРАНЗИСТОРИ")
        Electronics.ListOpenCat1.Items.Add("ИНТЕГРАЛНИ СХЕМИ")
        Electronics.ListOpenCat1.Items.Add("МОДУЛИ - КОМУНИКАЦИОННИ")
        Electronics.ListOpenCat1.Items.Add("КАРТИ - SMART")
        Electronics.ListOpenCat1.Items.Add("РЕЗОНАТОРИ")
        Electronics.ListOpenCat1.Items.Add("ОСЦИЛАТОРИ")
        Electronics.ListOpenCat1.Items.Add("РЕЗОНАТОРНИ ФИЛТРИ")
        Electronics.ListOpenCat1.Items.Add("ПОТЕНЦИОМЕТРИ")
        Electronics.ListOpenCat1.Items.Add("СЕНЗОРИ")
        Electronics.ListOpenCat1.Items.Add("ИЗМЕРВАТЕЛНИ УРЕДИ")
        Electronics.ListOpenCat1.Items.Add("ФЕРИТИ")
        Electronics.ListOpenCat1.Items.Add("ПЛАТКИ")
        Electronics.ListOpenCat1.Items.Add("СЪЕДИНИТЕЛИ")
        Electronics.ListOpenCat1.Items.Add("ЦОКЛИ")
        Electronics.ListOpenCat1.Items.Add("КУТИИ")
        Electronics.ListOpenCat1.Items.Add("КРЕПЕЖНИ ЕЛЕМЕНТИ/ МАКАРИ/")
        Electronics.ListOpenCat1.Items.Add("ИНСТРУМЕНТИ")
        Electronics.ListOpenCat1.Items.Add("КАБЕЛИ / ПРОВОДНИЦИ")
        Electronics.ListOpenCat1.Items.Add("ТРАНСФОРМАТОРИ")
        Electronics.ListOpenCat1.Items.Add("АКУМУЛАТОРИ")
        Electronics.ListOpenCat1.Items.Add("БАТЕРИИ")
        Electronics.ListOpenCat1.Items.Add("ИЗЛОАЦИОННИ МАТЕРИАЛИ")
        Electronics.ListOpenCat1.Items.Add("ЗАХРАНВАЩИ БЛОКОВЕ/ АДАПТЕРИ/")
        Electronics.ListOpenCat1.Items.Add("ПРЕДПАЗИТЕЛИ")
        Electronics.ListOpenCat1.Items.Add("РЕЛЕТА")
        Electronics.ListOpenCat1.Items.Add("ОХЛАДИТЕЛНИ СИСИТЕМИ")

        Electronics.ListOpenCat1.SelectedIndex = 0

    End Function

    ''' <summary>
    ''' Rebuilds two sub-type lists from their main-type selections: ListOpenCat2 on the Electronics
    ''' form from ListOpenCat1, and AddElement.ComboBox2 from AddElement.ComboBox1. Both are cleared
    ''' and refilled on every call, whichever of the two controls changed.
    ''' </summary>
    Function LoadSubType1() As Integer

        ' Clearing first means a type without its own case leaves an empty list rather than the
        ' previous type's entries.
        Electronics.ListOpenCat2.Items.Clear()

        ' Index 0 of ListOpenCat1 is the all-categories entry, so the case is the index minus one:
        ' Case 0 serves index 1. Index 0 gives -1, and types with no list of their own (such as
        ' 6 ВАРИСТОРИ) match no case, so the sub-list stays empty for them.
        Select Case Electronics.ListOpenCat1.SelectedIndex - 1
            Case 0
                Electronics.ListOpenCat2.Items.Add("SMD")
                Electronics.ListOpenCat2.Items.Add("TH")
                Electronics.ListOpenCat2.Items.Add("Тримери")
                Electronics.ListOpenCat2.Items.Add("Резисторни матрици")
            Case 1
                Electronics.ListOpenCat2.Items.Add("SMD")
                Electronics.ListOpenCat2.Items.Add("SMD Танталови")
                Electronics.ListOpenCat2.Items.Add("SMD Електролитни")
                Electronics.ListOpenCat2.Items.Add("Електролитни")
                Electronics.ListOpenCat2.Items.Add("Танталови")
                Electronics.ListOpenCat2.Items.Add("Керамични дискови")
                Electronics.ListOpenCat2.Items.Add("Керамични многослойни")
                Electronics.ListOpenCat2.Items.Add("Полиестерни")
                Electronics.ListOpenCat2.Items.Add("Полипропиленови")
                Electronics.ListOpenCat2.Items.Add("Тример-кондензатори/~ капацитет")
                Electronics.ListOpenCat2.Items.Add("Кондензатори X2 и Y1")
                Electronics.ListOpenCat2.Items.Add("Кондензаторни филтри")
                Electronics.ListOpenCat2.Items.Add("Кондензаторни матрици")
            Case 2
                Electronics.ListOpenCat2.Items.Add("SMD Дросели")
                Electronics.ListOpenCat2.Items.Add("Дроселни филтри")
                Electronics.ListOpenCat2.Items.Add("Дросели други")
            Case 3
                Electronics.ListOpenCat2.Items.Add("Стандартни светодиоди")
                Electronics.ListOpenCat2.Items.Add("Светодиодни Модули")
                Electronics.ListOpenCat2.Items.Add("Цветни светодиоди за осветление")
                Electronics.ListOpenCat2.Items.Add("Светодиодни индикатори")
                Electronics.ListOpenCat2.Items.Add("LCD матрични инд.модули")
                Electronics.ListOpenCat2.Items.Add("Сигнална LED арматура")
                Electronics.ListOpenCat2.Items.Add("Оптрони с изход транзистор")
                Electronics.ListOpenCat2.Items.Add("Оптрони с изход триак")
                Electronics.ListOpenCat2.Items.Add("Оптрони с логически изход")
                Electronics.ListOpenCat2.Items.Add("Оптрони с изход гейт драйвер")
                Electronics.ListOpenCat2.Items.Add("Оптрони с въздушна междина")
            Case 4
                Electronics.ListOpenCat2.Items.Add("Мостови изправители/ ГРЕЦ")
                Electronics.ListOpenCat2.Items.Add("Диоди")
                Electronics.ListOpenCat2.Items.Add("Диаци")
                Electronics.ListOpenCat2.Items.Add("Тиристори")
                Electronics.ListOpenCat2.Items.Add("Триаци")
                Electronics.ListOpenCat2.Items.Add("Трансили")
                Electronics.ListOpenCat2.Items.Add("Ценерови диоди")
            ' Index 7, ТРАНЗИСТОРИ, arrives here as 6.
            Case 6
                Electronics.ListOpenCat2.Items.Add("MOSFET")
                Electronics.ListOpenCat2.Items.Add("Биполярни")
                Electronics.ListOpenCat2.Items.Add("Трансили")
                Electronics.ListOpenCat2.Items.Add("Цифрови")
                Electronics.ListOpenCat2.Items.Add("Други")
            Case 7
                Electronics.ListOpenCat2.Items.Add("Микроконтролери")
                Electronics.ListOpenCat2.Items.Add("FLASH")
                Electronics.ListOpenCat2.Items.Add("EPROM")
                Electronics.ListOpenCat2.Items.Add("EEPROM")
                Electronics.ListOpenCat2.Items.Add("FERROELECTRIC RAM")
                Electronics.ListOpenCat2.Items.Add("STATIC RAM(SRAM)")
                Electronics.ListOpenCat2.Items.Add("Динамични RAM(DRAM)")
                Electronics.ListOpenCat2.Items.Add("GAL & PAL")
                Electronics.ListOpenCat2.Items.Add("CMOS")
                Electronics.ListOpenCat2.Items.Add("TTL")
                Electronics.ListOpenCat2.Items.Add("АЦП")
                Electronics.ListOpenCat2.Items.Add("ЦАП")
                Electronics.ListOpenCat2.Items.Add("Компаратори")
                Electronics.ListOpenCat2.Items.Add("Цифрови потенциометри")
                Electronics.ListOpenCat2.Items.Add("Операционни усилватели")
                Electronics.ListOpenCat2.Items.Add("Драйвери")
                Electronics.ListOpenCat2.Items.Add("Таймери")
                Electronics.ListOpenCat2.Items.Add("Линейни стабилизатори")
                Electronics.ListOpenCat2.Items.Add("Импулсни регулатори на напрежение")
                Electronics.ListOpenCat2.Items.Add("Комуникационни")
                Electronics.ListOpenCat2.Items.Add("Радиочестотни")
                Electronics.ListOpenCat2.Items.Add("Интерфейсни")
                Electronics.ListOpenCat2.Items.Add("Контрол и зареждане на батерии")
                Electronics.ListOpenCat2.Items.Add("Специализирани")
            Case 8
                Electronics.ListOpenCat2.Items.Add("Ethernet")
                Electronics.ListOpenCat2.Items.Add("Bluetooth")
                Electronics.ListOpenCat2.Items.Add("Wi-Fi")
                Electronics.ListOpenCat2.Items.Add("GSM")
                Electronics.ListOpenCat2.Items.Add("GPS")
                Electronics.ListOpenCat2.Items.Add("IQRF")
                Electronics.ListOpenCat2.Items.Add("USB")
                Electronics.ListOpenCat2.Items.Add("VHF и UHF")
                Electronics.ListOpenCat2.Items.Add("ZigBEE")
                Electronics.ListOpenCat2.Items.Add("Антени")
            Case 9
                Electronics.ListOpenCat2.Items.Add("Контактни")
                Electronics.ListOpenCat2.Items.Add("Безконтактни")
            Case 10
                Electronics.ListOpenCat2.Items.Add("Кварцови резонатори")
                Electronics.ListOpenCat2.Items.Add("Керамични резонатори")
                Electronics.ListOpenCat2.Items.Add("Кварцови осцилатори")
            ' Cases 11 to 13 have no list. Index 15, СЕНЗОРИ, gives 15 - 1 = 14.
            Case 14
                Electronics.ListOpenCat2.Items.Add("Температурни сензори")
                Electronics.ListOpenCat2.Items.Add("Датчици за налягане")
                Electronics.ListOpenCat2.Items.Add("Газови сензори")
                Electronics.ListOpenCat2.Items.Add("Сензори за влажност")
                Electronics.ListOpenCat2.Items.Add("Оптo сензори")
                Electronics.ListOpenCat2.Items.Add("Магнитни сензори")
                Electronics.ListOpenCat2.Items.Add("Сензори за ускорение")
            Case 17
                Electronics.ListOpenCat2.Items.Add("Печатни платки")
                Electronics.ListOpenCat2.Items.Add("Материали за изр. на печ. платки")
            Case 18
                Electronics.ListOpenCat2.Items.Add("Рейки")
                Electronics.ListOpenCat2.Items.Add("Рейки гнездови")
                Electronics.ListOpenCat2.Items.Add("Капачки")
                Electronics.ListOpenCat2.Items.Add("Клеми")
                Electronics.ListOpenCat2.Items.Add("Съединители за лентови кабели")
                Electronics.ListOpenCat2.Items.Add("Съединители AC 5.00mm")
                Electronics.ListOpenCat2.Items.Add("Съединители BH щифтови")
                Electronics.ListOpenCat2.Items.Add("Съединители CPA 3.00mm")
                Electronics.ListOpenCat2.Items.Add("Съединители CPW 3.00mm")
                Electronics.ListOpenCat2.Items.Add("Съединители CU 2.5mm")
                Electronics.ListOpenCat2.Items.Add("Съединители CW 2.50mm")
                Electronics.ListOpenCat2.Items.Add("Съединители D")
                Electronics.ListOpenCat2.Items.Add("Съединители DU 2.00mm")
                Electronics.ListOpenCat2.Items.Add("Съединители DIL за лентови кабели")
                Electronics.ListOpenCat2.Items.Add("Съединители DW 2.00mm")
                Electronics.ListOpenCat2.Items.Add("Съединители FF")
                Electronics.ListOpenCat2.Items.Add("Съединители HS 2.50mm")
                Electronics.ListOpenCat2.Items.Add("Съединители HU 2.54mm")
                Electronics.ListOpenCat2.Items.Add("Съединители WF 2.54mm")
                Electronics.ListOpenCat2.Items.Add("Съединители PHA 4.20mm")
                Electronics.ListOpenCat2.Items.Add("Съединители PHD 3.96mm")
                Electronics.ListOpenCat2.Items.Add("Съединители PHU 3.96mm")
                Electronics.ListOpenCat2.Items.Add("Съединители PWA 4.20mm")
                Electronics.ListOpenCat2.Items.Add("Съединители PWD 3.96mm")
                Electronics.ListOpenCat2.Items.Add("Съединители SU 1.25mm")
                Electronics.ListOpenCat2.Items.Add("Съединители TPL")
                Electronics.ListOpenCat2.Items.Add("Съединители WS 2.50mm")
                Electronics.ListOpenCat2.Items.Add("Съединители WU 1.25mm")
                Electronics.ListOpenCat2.Items.Add("Съединители IT")
                Electronics.ListOpenCat2.Items.Add("Съединители A/V")
                Electronics.ListOpenCat2.Items.Add("Съединители радиочестотни")
                Electronics.ListOpenCat2.Items.Add("Съединители индустриални")
                Electronics.ListOpenCat2.Items.Add("Съединители захранващи")
                Electronics.ListOpenCat2.Items.Add("Държачи за батерии")
                Electronics.ListOpenCat2.Items.Add("Кабелни накрайници")
            Case 19
                Electronics.ListOpenCat2.Items.Add("Цокли PLCC")
                Electronics.ListOpenCat2.Items.Add("Цангови цокли")
                Electronics.ListOpenCat2.Items.Add("Цокли LowCost 2.54mm")
            Case 21
                Electronics.ListOpenCat2.Items.Add("Крепежни елементи")
                Electronics.ListOpenCat2.Items.Add("Макари за ферити")
                Electronics.ListOpenCat2.Items.Add("Винтове, гайки, втулки")
            Case 22
                Electronics.ListOpenCat2.Items.Add("Технологично оборудване")
            Case 23
                Electronics.ListOpenCat2.Items.Add("Кабели")
                Electronics.ListOpenCat2.Items.Add("Печатни кабели")
                Electronics.ListOpenCat2.Items.Add("Лентови кабели")
                Electronics.ListOpenCat2.Items.Add("Кабелни аксексоари")
            Case 24
                Electronics.ListOpenCat2.Items.Add("Мрежови Трансформатори")
                Electronics.ListOpenCat2.Items.Add("Мрежови автотрансформатори")
                Electronics.ListOpenCat2.Items.Add("Мрежови трансформатори за печатен монтаж")
                Electronics.ListOpenCat2.Items.Add("Мрежови тороидални трансформатори")
                Electronics.ListOpenCat2.Items.Add("Импулсни трансформатори")
                Electronics.ListOpenCat2.Items.Add("Трансформатори за измервателни уреди/ токови")
            ' Cases 25 to 27 have no list. Index 29, ЗАХРАНВАЩИ БЛОКОВЕ, gives 28.
            Case 28
                Electronics.ListOpenCat2.Items.Add("Захранващи адаптери")
                Electronics.ListOpenCat2.Items.Add("Редуктори на напрежение")
            Case 29
                Electronics.ListOpenCat2.Items.Add("Предпазители")
                Electronics.ListOpenCat2.Items.Add("Държачи за предпазители")

        End Select

        ' The add dialog reuses the same case numbers. Its sub-types therefore match only if
        ' AddElement.ComboBox1 lists the main types in ListOpenCat1's order, with one leading
        ' entry at index 0.
        AddElement.ComboBox2.Items.Clear()

        ' With no selection SelectedIndex is -1, which gives -2. No case matches, so ComboBox2
        ' stays empty.
        Select Case AddElement.ComboBox1.SelectedIndex - 1
            Case 0
                AddElement.ComboBox2.Items.Add("SMD")
                AddElement.ComboBox2.Items.Add("TH")
                AddElement.ComboBox2.Items.Add("Тримери")
                AddElement.ComboBox2.Items.Add("Резисторни матрици")
            Case 1
                AddElement.ComboBox2.Items.Add("SMD")
                AddElement.ComboBox2.Items.Add("SMD Танталови")
                AddElement.ComboBox2.Items.Add("SMD Електролитни")
                AddElement.ComboBox2.Items.Add("Електролитни")
                AddElement.ComboBox2.Items.Add("Танталови")
                AddElement.ComboBox2.Items.Add("Керамични дискови")
                AddElement.ComboBox2.Items.Add("Керамични многослойни")
                AddElement.ComboBox2.Items.Add("Полиестерни")
                AddElement.ComboBox2.Items.Add("Полипропиленови")
                AddElement.ComboBox2.Items.Add("Тример-кондензатори/~ капацитет")
                AddElement.ComboBox2.Items.Add("Кондензатори X2 и Y1")
                AddElement.ComboBox2.Items.Add("Кондензаторни филтри")
                AddElement.ComboBox2.Items.Add("Кондензаторни матрици")
            Case 2
                AddElement.ComboBox2.Items.Add("SMD Дросели")
                AddElement.ComboBox2.Items.Add("Дроселни филтри")
                AddElement.ComboBox2.Items.Add("Дросели други")
            Case 3
                AddElement.ComboBox2.Items.Add("Стандартни светодиоди")
                AddElement.ComboBox2.Items.Add("Светодиодни Модули")
                AddElement.ComboBox2.Items.Add("Цветни светодиоди за осветление")
                AddElement.ComboBox2.Items.Add("Светодиодни индикатори")
                AddElement.ComboBox2.Items.Add("LCD матрични инд.модули")
                AddElement.ComboBox2.Items.Add("Сигнална LED арматура")
                AddElement.ComboBox2.Items.Add("Оптрони с изход транзистор")
                AddElement.ComboBox2.Items.Add("Оптрони с изход триак")
                AddElement.ComboBox2.Items.Add("Оптрони с логически изход")
                AddElement.ComboBox2.Items.Add("Оптрони с изход гейт драйвер")
                AddElement.ComboBox2.Items.Add("Оптрони с въздушна междина")
            Case 4
                AddElement.ComboBox2.Items.Add("Мостови изправители/ ГРЕЦ")
                AddElement.ComboBox2.Items.Add("Диоди")
                AddElement.ComboBox2.Items.Add("Диаци")
                AddElement.ComboBox2.Items.Add("Тиристори")
                AddElement.ComboBox2.Items.Add("Триаци")
                AddElement.ComboBox2.Items.Add("Трансили")
                AddElement.ComboBox2.Items.Add("Ценерови диоди")
            Case 6
                AddElement.ComboBox2.Items.Add("MOSFET")
                AddElement.ComboBox2.Items.Add("Биполярни")
                AddElement.ComboBox2.Items.Add("Трансили")
                AddElement.ComboBox2.Items.Add("Цифрови")
                AddElement.ComboBox2.Items.Add("Други")
            Case 7
                AddElement.ComboBox2.Items.Add("Микроконтролери")
                AddElement.ComboBox2.Items.Add("FLASH")
                AddElement.ComboBox2.Items.Add("EPROM")
                AddElement.ComboBox2.Items.Add("EEPROM")
                AddElement.ComboBox2.Items.Add("FERROELECTRIC RAM")
                AddElement.ComboBox2.Items.Add("STATIC RAM(SRAM)")
                AddElement.ComboBox2.Items.Add("Динамични RAM(DRAM)")
                AddElement.ComboBox2.Items.Add("GAL & PAL")
                AddElement.ComboBox2.Items.Add("CMOS")
                AddElement.ComboBox2.Items.Add("TTL")
                AddElement.ComboBox2.Items.Add("АЦП")
                AddElement.ComboBox2.Items.Add("ЦАП")
                AddElement.ComboBox2.Items.Add("Компаратори")
                AddElement.ComboBox2.Items.Add("Цифрови потенциометри")
                AddElement.ComboBox2.Items.Add("Операционни усилватели")
                AddElement.ComboBox2.Items.Add("Драйвери")
                AddElement.ComboBox2.Items.Add("Таймери")
                AddElement.ComboBox2.Items.Add("Линейни стабилизатори")
                AddElement.ComboBox2.Items.Add("Импулсни регулатори на напрежение")
                AddElement.ComboBox2.Items.Add("Комуникационни")
                AddElement.ComboBox2.Items.Add("Радиочестотни")
                AddElement.ComboBox2.Items.Add("Интерфейсни")
                AddElement.ComboBox2.Items.Add("Контрол и зареждане на батерии")
                AddElement.ComboBox2.Items.Add("Специализирани")
            Case 8
                AddElement.ComboBox2.Items.Add("Ethernet")
                AddElement.ComboBox2.Items.Add("Bluetooth")
                AddElement.ComboBox2.Items.Add("Wi-Fi")
                AddElement.ComboBox2.Items.Add("GSM")
                AddElement.ComboBox2.Items.Add("GPS")
                AddElement.ComboBox2.Items.Add("IQRF")
                AddElement.ComboBox2.Items.Add("USB")
                AddElement.ComboBox2.Items.Add("VHF и UHF")
                AddElement.ComboBox2.Items.Add("ZigBEE")
                AddElement.ComboBox2.Items.Add("Антени")
            Case 9
                AddElement.ComboBox2.Items.Add("Контактни")
                AddElement.ComboBox2.Items.Add("Безконтактни")
            Case 10
                AddElement.ComboBox2.Items.Add("Кварцови резонатори")
                AddElement.ComboBox2.Items.Add("Керамични резонатори")
                AddElement.ComboBox2.Items.Add("Кварцови осцилатори")
            Case 14
                AddElement.ComboBox2.Items.Add("Температурни сензори")
                AddElement.ComboBox2.Items.Add("Датчици за налягане")
                AddElement.ComboBox2.Items.Add("Газови сензори")
                AddElement.ComboBox2.Items.Add("Сензори за влажност")
                AddElement.ComboBox2.Items.Add("Оптo сензори")
                AddElement.ComboBox2.Items.Add("Магнитни сензори")
                AddElement.ComboBox2.Items.Add("Сензори за ускорение")
            Case 17
                AddElement.ComboBox2.Items.Add("Печатни платки")
                AddElement.ComboBox2.Items.Add("Материали за изр. на печ. платки")
            Case 18
                AddElement.ComboBox2.Items.Add("Рейки")
                AddElement.ComboBox2.Items.Add("Рейки гнездови")
                AddElement.ComboBox2.Items.Add("Капачки")
                AddElement.ComboBox2.Items.Add("Клеми")
                AddElement.ComboBox2.Items.Add("Съединители за лентови кабели")
                AddElement.ComboBox2.Items.Add("Съединители AC 5.00mm")
                AddElement.ComboBox2.Items.Add("Съединители BH щифтови")
                AddElement.ComboBox2.Items.Add("Съединители CPA 3.00mm")
                AddElement.ComboBox2.Items.Add("Съединители CPW 3.00mm")
                AddElement.ComboBox2.Items.Add("Съединители CU 2.5mm")
                AddElement.ComboBox2.Items.Add("Съединители CW 2.50mm")
                AddElement.ComboBox2.Items.Add("Съединители D")
                AddElement.ComboBox2.Items.Add("Съединители DU 2.00mm")
                AddElement.ComboBox2.Items.Add("Съединители DIL за лентови кабели")
                AddElement.ComboBox2.Items.Add("Съединители DW 2.00mm")
                AddElement.ComboBox2.Items.Add("Съединители FF")
                AddElement.ComboBox2.Items.Add("Съединители HS 2.50mm")
                AddElement.ComboBox2.Items.Add("Съединители HU 2.54mm")
                AddElement.ComboBox2.Items.Add("Съединители WF 2.54mm")
                AddElement.ComboBox2.Items.Add("Съединители PHA 4.20mm")
                AddElement.ComboBox2.Items.Add("Съединители PHD 3.96mm")
                AddElement.ComboBox2.Items.Add("Съединители PHU 3.96mm")
                AddElement.ComboBox2.Items.Add("Съединители PWA 4.20mm")
                AddElement.ComboBox2.Items.Add("Съединители PWD 3.96mm")
                AddElement.ComboBox2.Items.Add("Съединители SU 1.25mm")
                AddElement.ComboBox2.Items.Add("Съединители TPL")
                AddElement.ComboBox2.Items.Add("Съединители WS 2.50mm")
                AddElement.ComboBox2.Items.Add("Съединители WU 1.25mm")
                AddElement.ComboBox2.Items.Add("Съединители IT")
                AddElement.ComboBox2.Items.Add("Съединители A/V")
                AddElement.ComboBox2.Items.Add("Съединители радиочестотни")
                AddElement.ComboBox2.Items.Add("Съединители индустриални")
                AddElement.ComboBox2.Items.Add("Съединители захранващи")
                AddElement.ComboBox2.Items.Add("Държачи за батерии")
                AddElement.ComboBox2.Items.Add("Кабелни накрайници")
            Case 19
                AddElement.ComboBox2.Items.Add("Цокли PLCC")
                AddElement.ComboBox2.Items.Add("Цангови цокли")
                AddElement.ComboBox2.Items.Add("Цокли LowCost 2.54mm")
            Case 21
                AddElement.ComboBox2.Items.Add("Крепежни елементи")
                AddElement.ComboBox2.Items.Add("Макари за ферити")
                AddElement.ComboBox2.Items.Add("Винтове, гайки, втулки")
            Case 22
                AddElement.ComboBox2.Items.Add("Технологично оборудване")
            Case 23
                AddElement.ComboBox2.Items.Add("Кабели")
                AddElement.ComboBox2.Items.Add("Печатни кабели")
                AddElement.ComboBox2.Items.Add("Лентови кабели")
                AddElement.ComboBox2.Items.Add("Кабелни аксексоари")
            Case 24
                AddElement.ComboBox2.Items.Add("Мрежови Трансформатори")
                AddElement.ComboBox2.Items.Add("Мрежови автотрансформатори")
                AddElement.ComboBox2.Items.Add("Мрежови трансформатори за печатен монтаж")
                AddElement.ComboBox2.Items.Add("Мрежови тороидални трансформатори")
                AddElement.ComboBox2.Items.Add("Импулсни трансформатори")
                AddElement.ComboBox2.Items.Add("Трансформатори за измервателни уреди/ токови")
            Case 28
                AddElement.ComboBox2.Items.Add("Захранващи адаптери")
                AddElement.ComboBox2.Items.Add("Редуктори на напрежение")
            Case 29
                AddElement.ComboBox2.Items.Add("Предпазители")
                AddElement.ComboBox2.Items.Add("Държачи за предпазители")

        End Select

    End Function

    Function SetGridViewer() As Integer

        Electronics.DataGridView1.ColumnCount = 7 '7 polenca za electronic
        Electronics.DataGridView1.Columns(0).Name = "Артикул /име/"
        Electronics.DataGridView1.Columns(1).Name = "Складово наименование"
        Electronics.DataGridView1.Columns(2).Name = "Производител"
        Electronics.DataGridView1.Columns(3).Name = "Каталожен номер"
        Electronics.DataGridView1.Columns(4).Name = "Партида"
        Electronics.DataGridView1.Columns(5).Name = "Наличност (брой)"
        Electronics.DataGridView1.Columns(6).Name = "Цена"
        ' Grid row i is ListFind item i, so a header click must not sort the rows.
        For Each column As DataGridViewColumn In Electronics.DataGridView1.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

    End Function

    ''' <summary>
    ''' Reloads the full list of records from the electronic data folder. It clears the grid and the
    ''' four hidden lists, adds every *.dat file name to ListFiles, and then ShowAll3 reads each
    ''' file to fill the rest. The first status label gets the file count, and the second is reset
    ''' without a number.
    ''' </summary>
    Public Function GetDatFiles3() As Integer
        ' Any error, such as a missing data folder, goes on to the next statement, and the lists
        ' then stay empty with a count of 0. An error inside ShowAll3, which has no handler, ends
        ' that call, and execution resumes here after it.
        On Error Resume Next
        ' All the lists are cleared together because ShowAll3 rebuilds them in step, one entry per
        ' file.
        Electronics.DataGridView1.Rows.Clear()
        Electronics.ListFiles.Items.Clear()
        Electronics.ListFind.Items.Clear()
        Electronics.ListBox1.Items.Clear()
        Electronics.ListName.Items.Clear()
        Dim folder As New DirectoryInfo("C:\Copywriter_data\electronic\")
        ' Only file names are kept. Every later path is rebuilt from the fixed folder plus the
        ' name.
        Dim listfil As FileInfo() = folder.GetFiles("*.dat")
        Dim file As FileInfo

        For Each file In listfil
            Electronics.ListFiles.Items.Add(file.Name)
        Next

        ShowAll3()

        ' ListFiles holds every file found, so this count stays the full total even when a later
        ' search narrows the grid.
        Electronics.ToolStripStatusLabel1.Text = "Всичко електронни компоненти : " & Electronics.ListFiles.Items.Count
        Electronics.ToolStripStatusLabel2.Text = "Намерени :"

    End Function

    ''' <summary>
    ''' Walks ListFiles by index, loads each file into the hidden txtOpenFiles box and reads values
    ''' from its Lines array. That text box is the only buffer, so OpenData3 must run before the
    ''' lines are read. Each file needs at least seven lines, and also the line chosen by options.
    ''' </summary>
    Function ShowAll3() As Integer

        For i = 0 To Electronics.ListFiles.Items.Count - 1
            ' Selecting the index is what makes ListFiles.Text the file name that OpenData3 opens.
            Electronics.ListFiles.SelectedIndex = i
            OpenData3()
            ' ListBox1 and ListFind get one entry per file, in ListFiles order, so index i in each
            ' refers to the same record. SearchInEl and LoadByCat rely on this when they select
            ' ListFiles with a ListBox1 index. options picks which record line is searched; at its
            ' default of 0 that is the part name. The sub-type filter (options 10) is matched
            ' together with the main type, line 9, as "type/sub type".
            Electronics.ListBox1.Items.Add(If(options = 10, Electronics.txtOpenFiles.Lines(9) & "/", "") & Electronics.txtOpenFiles.Lines(options))
            Electronics.ListName.Items.Add(Electronics.txtOpenFiles.Lines(0))
            ' ListFind holds the bare file name, so DataRead3 and ShowAll32 can open a file
            ' straight from their selection in it.
            Electronics.ListFind.Items.Add(Electronics.ListFiles.Text)
            Dim row1 As String() = {Electronics.txtOpenFiles.Lines(0), Electronics.txtOpenFiles.Lines(1), Electronics.txtOpenFiles.Lines(2), Electronics.txtOpenFiles.Lines(3), Electronics.txtOpenFiles.Lines(4), Electronics.txtOpenFiles.Lines(5), Electronics.txtOpenFiles.Lines(6)}
            Electronics.DataGridView1.Rows.Add(row1)
        Next

        ' Emptying the buffer leaves no record text behind for the next reader.
        Electronics.txtOpenFiles.Text = ""

    End Function

    ''' <summary>
    ''' Refills the grid from the file names now in ListFind. ListFiles, ListBox1 and ListName are
    ''' left untouched, so the full search index stays intact. Callers clear the grid first, and
    ''' rows are appended in ListFind order, which keeps grid row i tied to ListFind item i.
    ''' </summary>
    Function ShowAll32() As Integer

        For i = 0 To Electronics.ListFind.Items.Count - 1
            ' The selection sets ListFind.Text, which names the file OpenData32 reads.
            Electronics.ListFind.SelectedIndex = i
            OpenData32()
            Dim row1 As String() = {Electronics.txtOpenFiles.Lines(0), Electronics.txtOpenFiles.Lines(1), Electronics.txtOpenFiles.Lines(2), Electronics.txtOpenFiles.Lines(3), Electronics.txtOpenFiles.Lines(4), Electronics.txtOpenFiles.Lines(5), Electronics.txtOpenFiles.Lines(6)}
            Electronics.DataGridView1.Rows.Add(row1)
        Next

        Electronics.txtOpenFiles.Text = ""

    End Function

    ''' <summary>
    ''' Filters records on a case-insensitive substring of SearchElectronic in the ListBox1 entries
    ''' and collects the matching file names in ListFind. Example: entries "BC547", "LM358" and
    ''' "bc337" with search text "bc" give hits at indexes 0 and 2. The search box is black on white
    ''' after the first hit and white on tomato while nothing has matched yet.
    ''' </summary>
    Public Function SearchInEl() As Integer

        ' Grid and ListFind are cleared together so that they are rebuilt in the same order.
        Electronics.txtOpenFiles.Text = ""
        Electronics.DataGridView1.Rows.Clear()
        Electronics.ListFind.Items.Clear()

        On Error Resume Next

        For i As Integer = 0 To Electronics.ListBox1.Items.Count - 1

            Dim getLine As String = Electronics.ListBox1.Items(i)
            ' InStr gives the 1-based position or 0, and a non-zero Integer counts as True. An
            ' empty search text is found at position 1 of each entry, so it matches every record.
            If InStr(getLine.ToLower, SearchElectronic.ToLower) Then
                Electronics.ListFiles.SelectedIndex = i
                Electronics.ListName.SelectedIndex = i
                Electronics.ListFind.Items.Add(Electronics.ListFiles.Text)
                Electronics.txtSearchElectronic.ForeColor = Drawing.Color.Black
                Electronics.txtSearchElectronic.BackColor = Drawing.Color.White
            Else
                ' A miss colours the box only before the first hit, so later misses do not undo
                ' the colours set by an earlier match.
                If Electronics.ListFind.Items.Count = 0 Then
                    Electronics.txtSearchElectronic.ForeColor = Drawing.Color.White
                    Electronics.txtSearchElectronic.BackColor = Drawing.Color.Tomato
                End If

            End If
            ' The label is rewritten on every pass; after the loop it shows the number of matches.
            Electronics.ToolStripStatusLabel2.Text = "Намерени : " & Electronics.ListFind.Items.Count
        Next

        If Electronics.ListFind.Items.Count <> 0 Then
            ' The grid is filled here only after a LoadByCat pass has set Search1 or Search2.
            ' Otherwise ListFind holds the matches while the grid, cleared above, stays empty.
            If Search1 = True Or Search2 = True Then
                ShowAll32()
            End If
        End If

    End Function

    ''' <summary>
    ''' Reads the whole file named by ListFiles.Text into txtOpenFiles. When that file does not
    ''' exist, the box keeps the text it already had.
    ''' </summary>
    Function OpenData3() As Integer

        If File.Exists("C:\Copywriter_data\electronic\" & Electronics.ListFiles.Text) = True Then
            ' StreamReader and StreamWriter both default to UTF-8, so the Cyrillic text written by
            ' SaveArticlesMainData3 reads back unchanged.
            Dim Chetch As New StreamReader("C:\Copywriter_data\electronic\" & Electronics.ListFiles.Text)
            Electronics.txtOpenFiles.Text = Chetch.ReadToEnd()
            Chetch.Close()
            Electronics.txtOpenFiles.Select(0, 0)
        End If

    End Function

    ''' <summary>
    ''' Same read as OpenData3, except that the file name comes from ListFind.Text, the filtered
    ''' list that ShowAll32 walks.
    ''' </summary>
    Function OpenData32() As Integer

        If File.Exists("C:\Copywriter_data\electronic\" & Electronics.ListFind.Text) = True Then
            Dim Chetch As New StreamReader("C:\Copywriter_data\electronic\" & Electronics.ListFind.Text)
            Electronics.txtOpenFiles.Text = Chetch.ReadToEnd()
            Chetch.Close()
            Electronics.txtOpenFiles.Select(0, 0)
        End If

    End Function


    ''' <summary>
    ''' Opens the record of the grid's current row into the Electronics form and module state, so a
    ''' later save writes the same file back. Values are taken by fixed record line: 0 to 6 into
    ''' dgvOne to dgvSeven, 7 and 8 to the picture and data sheet paths, 9 to 12 to the ReadCat
    ''' fields, 17 and 18 to the stamp labels, 19 to 28 to txt01 to txt10, 29 to the power supply
    ''' choice, and 30 to 39 to lbl01 to lbl10.
    ''' </summary>
    Function DataRead3() As Integer

        ' With this handler, a record with fewer lines skips each missing assignment, and those
        ' controls keep what they held before.
        On Error Resume Next

        ' The grid row index selects the file in ListFind, so grid rows and ListFind must stay in
        ' the same order. GetDatFiles3 and ShowAll32 add them together, and SetGridViewer makes the
        ' columns not sortable.
        Electronics.ListFind.SelectedIndex = Electronics.DataGridView1.CurrentCell.RowIndex

        ' Kept for SaveArticlesMainData3, which overwrites this name while NameopenedF3 stays
        ' True.
        OpenedFileName3 = Electronics.ListFind.Text

        If System.IO.File.Exists("C:\Copywriter_data\electronic\" & Electronics.ListFind.Text) = True Then
            Dim Chetch As New StreamReader("C:\Copywriter_data\electronic\" & Electronics.ListFind.Text)
            Electronics.txtOpenFiles.Text = Chetch.ReadToEnd()
            Chetch.Close()
            Electronics.txtOpenFiles.Select(0, 0)
        End If

        NameopenedF3 = True

        SetLabels()

        dgvOne = Electronics.txtOpenFiles.Lines(0)
        dgvTwo = Electronics.txtOpenFiles.Lines(1)
        dgvThree = Electronics.txtOpenFiles.Lines(2)
        dgvFour = Electronics.txtOpenFiles.Lines(3)
        dgvFive = Electronics.txtOpenFiles.Lines(4)
        dgvSix = Electronics.txtOpenFiles.Lines(5)
        dgvSeven = Electronics.txtOpenFiles.Lines(6)

        Electronics.txtPicCover.Text = Electronics.txtOpenFiles.Lines(7)
        Electronics.txtDataSheet.Text = Electronics.txtOpenFiles.Lines(8)

        ReadCat013 = Electronics.txtOpenFiles.Lines(9)
        ReadCat023 = Electronics.txtOpenFiles.Lines(10)
        ReadCat033 = Electronics.txtOpenFiles.Lines(11)
        ReadCat043 = Electronics.txtOpenFiles.Lines(12)

        Electronics.ToolStripStatusLabel4.Text = Electronics.txtOpenFiles.Lines(17)
        Electronics.ToolStripStatusLabel6.Text = Electronics.txtOpenFiles.Lines(18)

        Electronics.txt01.Text = Electronics.txtOpenFiles.Lines(19)
        Electronics.txt02.Text = Electronics.txtOpenFiles.Lines(20)
        Electronics.txt03.Text = Electronics.txtOpenFiles.Lines(21)
        Electronics.txt04.Text = Electronics.txtOpenFiles.Lines(22)
        Electronics.txt05.Text = Electronics.txtOpenFiles.Lines(23)
        Electronics.txt06.Text = Electronics.txtOpenFiles.Lines(24)
        Electronics.txt07.Text = Electronics.txtOpenFiles.Lines(25)
        Electronics.txt08.Text = Electronics.txtOpenFiles.Lines(26)
        Electronics.txt09.Text = Electronics.txtOpenFiles.Lines(27)
        Electronics.txt10.Text = Electronics.txtOpenFiles.Lines(28)

        PowerSupp = Electronics.txtOpenFiles.Lines(29)

        Electronics.lbl01.Text = Electronics.txtOpenFiles.Lines(30)
        Electronics.lbl02.Text = Electronics.txtOpenFiles.Lines(31)
        Electronics.lbl03.Text = Electronics.txtOpenFiles.Lines(32)
        Electronics.lbl04.Text = Electronics.txtOpenFiles.Lines(33)
        Electronics.lbl05.Text = Electronics.txtOpenFiles.Lines(34)
        Electronics.lbl06.Text = Electronics.txtOpenFiles.Lines(35)
        Electronics.lbl07.Text = Electronics.txtOpenFiles.Lines(36)
        Electronics.lbl08.Text = Electronics.txtOpenFiles.Lines(37)
        Electronics.lbl09.Text = Electronics.txtOpenFiles.Lines(38)
        Electronics.lbl10.Text = Electronics.txtOpenFiles.Lines(39)

        ' Both boxes are cleared first so that a previous record's choice does not survive when
        ' this record holds "0".
        Electronics.CheckBox1.Checked = False
        Electronics.CheckBox2.Checked = False

        ' PowerSupp is text, and comparing it with 1 converts it to a number, so "1" matches. A
        ' value that is not numeric raises, and the handler above skips the comparison.
        If PowerSupp = 1 Then
            Electronics.CheckBox1.Checked = True
            Electronics.CheckBox2.Checked = False
        End If

        If PowerSupp = 2 Then
            Electronics.CheckBox2.Checked = True
            Electronics.CheckBox1.Checked = False
        End If

        ImageOpen3()

    End Function

    ''' <summary>
    ''' Filters on a category or on the field chosen in options, puts matching file names into
    ''' ListFind and refills the grid through ShowAll32. The match loop runs twice over the same
    ''' entries. The first pass sets Search1; the second clears the results and sets Search2, so
    ''' what stays on screen comes from the second pass. Below options 9 the test is a
    ''' case-insensitive substring; otherwise it is exact, case-sensitive equality.
    ''' </summary>
    Function LoadByCat() As Integer

        Electronics.txtOpenFiles.Text = ""
        Electronics.DataGridView1.Rows.Clear()
        Electronics.ListFind.Items.Clear()

        On Error Resume Next

        For i As Integer = 0 To Electronics.ListBox1.Items.Count - 1

            Dim getLine As String = Electronics.ListBox1.Items(i)
            ' A type index (options 9 and 10) is a whole record line, so 1 does not match 10.
            If If(options < 9, InStr(getLine.ToLower, SearchElectronic.ToLower) > 0, getLine = SearchElectronic) Then
                Electronics.ListFiles.SelectedIndex = i
                Electronics.ListName.SelectedIndex = i
                Electronics.ListFind.Items.Add(Electronics.ListFiles.Text)
                ' Set only on a match. SearchInEl reads this flag to decide whether to fill the
                ' grid.
                Search1 = True
            End If
            Electronics.ToolStripStatusLabel2.Text = "Намерени : " & Electronics.ListFind.Items.Count
        Next

        If Electronics.ListFind.Items.Count <> 0 Then
            ShowAll32()
        End If

        ' Discarding the first pass's rows and names keeps ShowAll32 from appending the same
        ' matches twice.
        Electronics.txtOpenFiles.Text = ""
        Electronics.DataGridView1.Rows.Clear()
        Electronics.ListFind.Items.Clear()

        On Error Resume Next

        For i As Integer = 0 To Electronics.ListBox1.Items.Count - 1

            Dim getLine As String = Electronics.ListBox1.Items(i)
            ' A type index (options 9 and 10) is a whole record line, so 1 does not match 10.
            If If(options < 9, InStr(getLine.ToLower, SearchElectronic.ToLower) > 0, getLine = SearchElectronic) Then
                Electronics.ListFiles.SelectedIndex = i
                Electronics.ListName.SelectedIndex = i
                Electronics.ListFind.Items.Add(Electronics.ListFiles.Text)
                Search2 = True
            End If
            Electronics.ToolStripStatusLabel2.Text = "Намерени : " & Electronics.ListFind.Items.Count
        Next

        ' With no match, ListFind stays empty and the grid, cleared above, stays empty too.
        If Electronics.ListFind.Items.Count <> 0 Then
            ShowAll32()
        End If


    End Function

    ''' <summary>
    ''' Shows the picture named by txtPicCover in PictureBox1, with three outcomes. No path shows
    ''' lblNoImg, a path to a missing file shows lblNoFile, and an existing file is loaded. Both
    ''' labels are hidden first so that only the matching one appears.
    ''' </summary>
    Function ImageOpen3() As Integer

        Electronics.lblNoFile.Visible = False
        Electronics.lblNoImg.Visible = False

        If Electronics.txtPicCover.Text <> "" Then

            If System.IO.File.Exists(Electronics.txtPicCover.Text) = True Then
                ' FileMode.Open needs the file to exist, which the check just above confirms at
                ' that moment.
                Dim imageStream As New System.IO.FileStream(Electronics.txtPicCover.Text, IO.FileMode.Open)
                Dim picture As Image
                ' A file that is not an image raises in FromStream; the stream is closed all the same.
                Try
                    picture = System.Drawing.Image.FromStream(imageStream)
                Finally
                    imageStream.Close()
                End Try
                ' Reached only when FromStream returned. If it raises, the error leaves ImageOpen3
                ' before this line and the picture box keeps its previous image.
                Electronics.PictureBox1.Image = picture
            Else
                Electronics.lblNoFile.Visible = True
                Electronics.PictureBox1.Image = Nothing
            End If

        Else
            Electronics.PictureBox1.Image = Nothing
            Electronics.lblNoImg.Visible = True
        End If
    End Function

    ''' <summary>
    ''' Blanks the ten specification labels. DataRead3 calls it before filling them, and
    ''' DeleteElectronics calls it after a delete.
    ''' </summary>
    Function SetLabels() As Integer

        Electronics.lbl01.Text = ""
        Electronics.lbl02.Text = ""
        Electronics.lbl03.Text = ""
        Electronics.lbl04.Text = ""
        Electronics.lbl05.Text = ""
        Electronics.lbl06.Text = ""
        Electronics.lbl07.Text = ""
        Electronics.lbl08.Text = ""
        Electronics.lbl09.Text = ""
        Electronics.lbl10.Text = ""

    End Function

    Function DeletePicture3() As Integer

        On Error Resume Next
        Select Case (MsgBox("Да се премахне ли снимка на елемент " & Electronics.txtPicCover.Text & " ?" & ControlChars.CrLf & "Файла не се изтрива, само таргета !", vbYesNo))
            Case vbYes
                Electronics.txtPicCover.Text = ""
                Electronics.PictureBox1.Image = Nothing
            Case vbNo

        End Select

    End Function

    ''' <summary>
    ''' Deletes the file of the grid's current row after a Yes answer, clears the detail controls
    ''' and reloads all records. The question shows the row's name from cell 0, and the file is
    ''' found through ListFind at the same index. A current cell is required, because its row index
    ''' is read before any handler is active.
    ''' </summary>
    Function DeleteElectronics() As Integer

        Electronics.ListFind.SelectedIndex = Electronics.DataGridView1.CurrentCell.RowIndex
        Select Case (MsgBox("Да се изтрие ли компонент " & Electronics.DataGridView1.Rows(Electronics.DataGridView1.CurrentCell.RowIndex).Cells.Item(0).Value & " ?", vbYesNo))
            Case vbYes

                ' The existence check lets a file already gone from disk pass without an error.
                If System.IO.File.Exists("C:\Copywriter_data\electronic\" & Electronics.ListFind.Text) = True Then
                    My.Computer.FileSystem.DeleteFile("C:\Copywriter_data\electronic\" & Electronics.ListFind.Text)
                End If

                ' Only errors from here on are skipped; the lookup and the delete above run
                ' without a handler.
                On Error Resume Next
                Electronics.PictureBox1.Image = Nothing
                Electronics.lbl01.Text = ""
                Electronics.lbl02.Text = ""
                Electronics.lbl03.Text = ""
                Electronics.lbl04.Text = ""
                Electronics.lbl05.Text = ""
                Electronics.lbl06.Text = ""
                Electronics.lbl07.Text = ""
                Electronics.lbl08.Text = ""
                Electronics.lbl09.Text = ""
                Electronics.lbl10.Text = ""
                Electronics.txt01.Text = ""
                Electronics.txt02.Text = ""
                Electronics.txt03.Text = ""
                Electronics.txt04.Text = ""
                Electronics.txt05.Text = ""
                Electronics.txt06.Text = ""
                Electronics.txt07.Text = ""
                Electronics.txt08.Text = ""
                Electronics.txt09.Text = ""
                Electronics.txt10.Text = ""
                Electronics.txtPicCover.Text = ""
                Electronics.txtDataSheet.Text = ""
                Electronics.CheckBox1.Checked = False
                Electronics.CheckBox2.Checked = False

                ' GetDatFiles3 rebuilds every list and the grid from disk. The deleted file drops
                ' out, and any active filter is dropped as well.
                GetDatFiles3()
                Electronics.ListCategory1.Items.Clear()
                Electronics.ListCategory2.Items.Clear()
                Electronics.ListCategory3.Items.Clear()
                SetLabels()
                ' False makes the next save create a new file instead of reusing OpenedFileName3,
                ' which still names the deleted file.
                NameopenedF3 = False
            Case vbNo

        End Select

    End Function

    ''' <summary>
    ''' Saves the values typed in the AddElement dialog, either over the open record or as a new
    ''' one, then closes the dialog. Only the seven grid values come from the dialog. Picture, data
    ''' sheet, specifications, power supply and categories come from the Electronics form and module
    ''' state as they stand at the call. Both branches end in SaveArticlesMainData3, which reloads
    ''' the grid from disk, so the row changed or added here is replaced by the reloaded rows.
    ''' </summary>
    Function EditArticlesAndSave() As Integer

        If NewRecord = False Then
            ' The grid row updated is the current cell's row, while the file overwritten is
            ' OpenedFileName3. They refer to the same record only when the current row is the one
            ' DataRead3 last opened.
            Electronics.DataGridView1.Rows(Electronics.DataGridView1.CurrentCell.RowIndex).Cells(0).Value = AddElement.TextBox1.Text
            Electronics.DataGridView1.Rows(Electronics.DataGridView1.CurrentCell.RowIndex).Cells(1).Value = AddElement.TextBox2.Text
            Electronics.DataGridView1.Rows(Electronics.DataGridView1.CurrentCell.RowIndex).Cells(2).Value = AddElement.TextBox3.Text
            Electronics.DataGridView1.Rows(Electronics.DataGridView1.CurrentCell.RowIndex).Cells(3).Value = AddElement.TextBox4.Text
            Electronics.DataGridView1.Rows(Electronics.DataGridView1.CurrentCell.RowIndex).Cells(4).Value = AddElement.TextBox5.Text
            Electronics.DataGridView1.Rows(Electronics.DataGridView1.CurrentCell.RowIndex).Cells(5).Value = AddElement.TextBox6.Text
            Electronics.DataGridView1.Rows(Electronics.DataGridView1.CurrentCell.RowIndex).Cells(6).Value = AddElement.TextBox7.Text

            dgvOne = AddElement.TextBox1.Text
            dgvTwo = AddElement.TextBox2.Text
            dgvThree = AddElement.TextBox3.Text
            dgvFour = AddElement.TextBox4.Text
            dgvFive = AddElement.TextBox5.Text
            dgvSix = AddElement.TextBox6.Text
            dgvSeven = AddElement.TextBox7.Text

            ' True makes SaveArticlesMainData3 overwrite OpenedFileName3 and keep the creation stamp.
            NameopenedF3 = True

            SaveArticlesMainData3()

            AddElement.Close()

        End If

        If NewRecord = True Then
            dgvOne = AddElement.TextBox1.Text
            dgvTwo = AddElement.TextBox2.Text
            dgvThree = AddElement.TextBox3.Text
            dgvFour = AddElement.TextBox4.Text
            dgvFive = AddElement.TextBox5.Text
            dgvSix = AddElement.TextBox6.Text
            dgvSeven = AddElement.TextBox7.Text

            Electronics.DataGridView1.Rows.Add(AddElement.TextBox1.Text, AddElement.TextBox2.Text, AddElement.TextBox3.Text, AddElement.TextBox4.Text, AddElement.TextBox5.Text, AddElement.TextBox6.Text, AddElement.TextBox7.Text)
            ' False makes GetVreme3 stamp both dates now and makes SaveArticlesMainData3 generate
            ' a new file name.
            NameopenedF3 = False
            SaveArticlesMainData3()

            AddElement.Close()
        End If

    End Function

    ''' <summary>
    ''' Writes the current record as one 40-line text file in the electronic data folder, then
    ''' reloads the list. GetVreme3 runs first, while NameopenedF3 still tells whether this is an
    ''' overwrite; the same flag then picks the file name. Afterwards the flag is True and
    ''' OpenedFileName3 names the saved file.
    ''' </summary>
    Function SaveArticlesMainData3() As Integer

        GetVreme3()


        ' NameopenedF3 chooses between overwriting and creating. True reuses OpenedFileName3, the
        ' file DataRead3 opened from the grid. False builds a new name from "electronic-" and
        ' symbolchr as set by GenerateName.
        If NameopenedF3 = True Then
            SaveFileName3 = OpenedFileName3
        End If

        If NameopenedF3 = False Then
            GenerateName()
            SaveFileName3 = "electronic-" & symbolchr & ".dat"
        End If

        ' CheckBox1 gives 1 and CheckBox2 gives 2, neither gives 0. If both are checked, 2 wins
        ' because it is tested last.
        PowerSupp = 0
        If Electronics.CheckBox1.Checked = True Then
            PowerSupp = 1
        End If

        If Electronics.CheckBox2.Checked = True Then
            PowerSupp = 2
        End If

        ' Line layout shared with DataRead3: 0 to 6 grid values, 7 picture path, 8 data sheet
        ' path, 9 to 12 categories, 13 to 16 fixed filler, 17 created, 18 updated, 19 to 28 txt01
        ' to txt10, 29 power supply, 30 to 39 lbl01 to lbl10. Readers find values by index, so
        ' inserting or removing a line shifts every later value.
        savedata4 = dgvOne & vbCrLf
        savedata4 = savedata4 & dgvTwo & vbCrLf
        savedata4 = savedata4 & dgvThree & vbCrLf
        savedata4 = savedata4 & dgvFour & vbCrLf
        savedata4 = savedata4 & dgvFive & vbCrLf
        savedata4 = savedata4 & dgvSix & vbCrLf
        savedata4 = savedata4 & dgvSeven & vbCrLf
        savedata4 = savedata4 & Electronics.txtPicCover.Text & vbCrLf
        savedata4 = savedata4 & Electronics.txtDataSheet.Text & vbCrLf
        savedata4 = savedata4 & ReadCat013 & vbCrLf
        savedata4 = savedata4 & ReadCat023 & vbCrLf
        savedata4 = savedata4 & ReadCat033 & vbCrLf
        savedata4 = savedata4 & ReadCat043 & vbCrLf
        ' The four filler lines hold the stamps and everything after them at their fixed indexes.
        savedata4 = savedata4 + "no 4.1 cat" & vbCrLf
        savedata4 = savedata4 + "no 4.2 cat" & vbCrLf
        savedata4 = savedata4 + "no 4.3 cat" & vbCrLf
        savedata4 = savedata4 + "no 4.4 cat" & vbCrLf
        savedata4 = savedata4 & CreateDate3 & vbCrLf
        savedata4 = savedata4 & UpdDate3 & vbCrLf
        savedata4 = savedata4 & Electronics.txt01.Text & vbCrLf
        savedata4 = savedata4 & Electronics.txt02.Text & vbCrLf
        savedata4 = savedata4 & Electronics.txt03.Text & vbCrLf
        savedata4 = savedata4 & Electronics.txt04.Text & vbCrLf
        savedata4 = savedata4 & Electronics.txt05.Text & vbCrLf
        savedata4 = savedata4 & Electronics.txt06.Text & vbCrLf
        savedata4 = savedata4 & Electronics.txt07.Text & vbCrLf
        savedata4 = savedata4 & Electronics.txt08.Text & vbCrLf
        savedata4 = savedata4 & Electronics.txt09.Text & vbCrLf
        savedata4 = savedata4 & Electronics.txt10.Text & vbCrLf
        ' PowerSupp is a String, so + joins text here, and the line becomes "0", "1" or "2".
        savedata4 = savedata4 + PowerSupp & vbCrLf
        savedata4 = savedata4 & Electronics.lbl01.Text & vbCrLf
        savedata4 = savedata4 & Electronics.lbl02.Text & vbCrLf
        savedata4 = savedata4 & Electronics.lbl03.Text & vbCrLf
        savedata4 = savedata4 & Electronics.lbl04.Text & vbCrLf
        savedata4 = savedata4 & Electronics.lbl05.Text & vbCrLf
        savedata4 = savedata4 & Electronics.lbl06.Text & vbCrLf
        savedata4 = savedata4 & Electronics.lbl07.Text & vbCrLf
        savedata4 = savedata4 & Electronics.lbl08.Text & vbCrLf
        savedata4 = savedata4 & Electronics.lbl09.Text & vbCrLf
        ' The last line gets no vbCrLf here; WriteLine adds the line break at the end of the file.
        savedata4 = savedata4 + Electronics.lbl10.Text

        ' Constructed with a path, StreamWriter creates the file or replaces an existing one
        ' completely.
        Dim Shtamp15 As New StreamWriter("C:\Copywriter_data\electronic\" & SaveFileName3)
        Shtamp15.WriteLine(savedata4)
        Shtamp15.Close()
        ' Reloading resets the grid to all records, so any filter in effect before the save is
        ' dropped.
        GetDatFiles3()
        ' The saved file is now the open record, so a following save or edit rewrites it and
        ' keeps its creation stamp.
        OpenedFileName3 = SaveFileName3
        ' ToolStripStatusLabel4 is where GetVreme3 looks for the creation stamp on the next
        ' overwrite.
        Electronics.ToolStripStatusLabel4.Text = CreateDate3
        NameopenedF3 = True

    End Function

    ''' <summary>
    ''' Sets the stamps in the form hours:minutes/day.month.year. For a new record both stamps get
    ''' the current time. For an overwrite only the update stamp does, and the creation stamp is
    ''' taken from ToolStripStatusLabel4, which DataRead3 and SaveArticlesMainData3 fill.
    ''' </summary>
    Function GetVreme3() As Integer

        If NameopenedF3 = False Then
            ' TimeString is "HH:mm:ss" and DateString is "MM-dd-yyyy", and indexing picks single
            ' characters. For TimeString "14:37:09", characters 0, 1, 3 and 4 become 1, 4, 3 and 7
            ' through Val and join as "14:37", with the seconds dropped. DateString characters
            ' 3-4, 0-1 and 6-9 give day, month and year in that order.
            CreateDate3 = Val(TimeString(0)) & Val(TimeString(1)) & ":" & Val(TimeString(3)) & Val(TimeString(4)) & "/" & (DateString(3) & DateString(4)) & "." & DateString(0) & DateString(1) & "." & (DateString(6) & DateString(7) & DateString(8) & DateString(9))
            UpdDate3 = Val(TimeString(0)) & Val(TimeString(1)) & ":" & Val(TimeString(3)) & Val(TimeString(4)) & "/" & (DateString(3) & DateString(4)) & "." & DateString(0) & DateString(1) & "." & (DateString(6) & DateString(7) & DateString(8) & DateString(9))
        End If

        If NameopenedF3 = True Then
            UpdDate3 = Val(TimeString(0)) & Val(TimeString(1)) & ":" & Val(TimeString(3)) & Val(TimeString(4)) & "/" & (DateString(3) & DateString(4)) & "." & DateString(0) & DateString(1) & "." & (DateString(6) & DateString(7) & DateString(8) & DateString(9))

            ' The label holds the creation stamp of the record opened or saved last.
            CreateDate3 = Electronics.ToolStripStatusLabel4.Text
        End If

    End Function

    ''' <summary>
    ''' Lists the *.dat file names of the library subfolder in AddDescr.ComboBox1. The list is
    ''' cleared first so that repeated calls add no duplicates. If the folder is missing, the
    ''' handler skips the errors and the list stays empty.
    ''' </summary>
    Function GetLibrary() As Integer

        AddDescr.ComboBox1.Items.Clear()
        On Error Resume Next
        Dim folder As New DirectoryInfo("C:\Copywriter_data\electronic\library\")
        Dim listfil As FileInfo() = folder.GetFiles("*.dat")
        Dim file As FileInfo

        For Each file In listfil
            AddDescr.ComboBox1.Items.Add(file.Name)
        Next

    End Function

    ''' <summary>
    ''' Loads the library file selected in AddDescr.ComboBox1 into the hidden TextBox12 and spreads
    ''' its first ten lines over TextBox1 to TextBox10, the layout SaveLibrary writes. If the file
    ''' is missing, TextBox12 keeps its old text and the ten boxes are filled from that. If the file
    ''' has fewer lines, each missing index raises, the handler skips it, and that box keeps its
    ''' value.
    ''' </summary>
    Function LoadLibrary() As Integer

        On Error Resume Next

        If File.Exists("C:\Copywriter_data\electronic\library\" & AddDescr.ComboBox1.Text) = True Then
            Dim Chetch As New StreamReader("C:\Copywriter_data\electronic\library\" & AddDescr.ComboBox1.Text)
            AddDescr.TextBox12.Text = Chetch.ReadToEnd()
            Chetch.Close()
            AddDescr.TextBox12.Select(0, 0)

        End If

        AddDescr.TextBox1.Text = AddDescr.TextBox12.Lines(0)
        AddDescr.TextBox2.Text = AddDescr.TextBox12.Lines(1)
        AddDescr.TextBox3.Text = AddDescr.TextBox12.Lines(2)
        AddDescr.TextBox4.Text = AddDescr.TextBox12.Lines(3)
        AddDescr.TextBox5.Text = AddDescr.TextBox12.Lines(4)
        AddDescr.TextBox6.Text = AddDescr.TextBox12.Lines(5)
        AddDescr.TextBox7.Text = AddDescr.TextBox12.Lines(6)
        AddDescr.TextBox8.Text = AddDescr.TextBox12.Lines(7)
        AddDescr.TextBox9.Text = AddDescr.TextBox12.Lines(8)
        AddDescr.TextBox10.Text = AddDescr.TextBox12.Lines(9)

    End Function

    ''' <summary>
    ''' Writes the ten description boxes as a ten-line library file, then refreshes the library
    ''' list. When the entry selected in ComboBox1 exists on disk, TextBox11 is used unchanged as
    ''' the file name, so it must include the .dat extension; otherwise .dat is appended. A file
    ''' written without .dat is not listed by GetLibrary, which filters on *.dat.
    ''' </summary>
    Function SaveLibrary() As Integer

        On Error Resume Next

        Library = AddDescr.TextBox1.Text & vbCrLf
        Library = Library & AddDescr.TextBox2.Text & vbCrLf
        Library = Library & AddDescr.TextBox3.Text & vbCrLf
        Library = Library & AddDescr.TextBox4.Text & vbCrLf
        Library = Library & AddDescr.TextBox5.Text & vbCrLf
        Library = Library & AddDescr.TextBox6.Text & vbCrLf
        Library = Library & AddDescr.TextBox7.Text & vbCrLf
        Library = Library & AddDescr.TextBox8.Text & vbCrLf
        Library = Library & AddDescr.TextBox9.Text & vbCrLf
        Library = Library & AddDescr.TextBox10.Text & vbCrLf

        If File.Exists("C:\Copywriter_data\electronic\library\" & AddDescr.ComboBox1.Text) = True Then
            ' The existence check uses ComboBox1's entry, but the file written is named by
            ' TextBox11. They are the same file only when TextBox11 holds that entry's name.
            Dim Shtamp1 As New StreamWriter("C:\Copywriter_data\electronic\library\" & AddDescr.TextBox11.Text)
            Shtamp1.WriteLine(Library)
            Shtamp1.Close()
        Else
            Dim Shtamp1 As New StreamWriter("C:\Copywriter_data\electronic\library\" & AddDescr.TextBox11.Text & ".dat")
            Shtamp1.WriteLine(Library)
            Shtamp1.Close()
        End If

        GetLibrary()

    End Function
    Function AddDescrLBL() As Integer

        If AddDescr.ComboBox1.SelectedIndex > -1 Then
            Electronics.lbl01.Text = AddDescr.TextBox1.Text
            Electronics.lbl02.Text = AddDescr.TextBox2.Text
            Electronics.lbl03.Text = AddDescr.TextBox3.Text
            Electronics.lbl04.Text = AddDescr.TextBox4.Text
            Electronics.lbl05.Text = AddDescr.TextBox5.Text
            Electronics.lbl06.Text = AddDescr.TextBox6.Text
            Electronics.lbl07.Text = AddDescr.TextBox7.Text
            Electronics.lbl08.Text = AddDescr.TextBox8.Text
            Electronics.lbl09.Text = AddDescr.TextBox9.Text
            Electronics.lbl10.Text = AddDescr.TextBox10.Text
            AddDescr.Close()
        Else
            MsgBox("Няма избрана спецификация от списък!" & vbCrLf & "Първо трябва да бъде създаден запис, след което да бъде избран от меню!", MsgBoxStyle.Information, "Copywriter")
        End If

    End Function

    Function OpenAppFile() As Integer

        If File.Exists(Electronics.txtDataSheet.Text) = True Then
            System.Diagnostics.Process.Start(Electronics.txtDataSheet.Text)
        Else
            MsgBox("Не е намерен файл за описание!", MsgBoxStyle.Exclamation, "Copywriter")
        End If

    End Function

    Function MovePics3() As Integer

        On Error Resume Next

        Electronics.ListFiles.SelectedIndex = 0

        CountImage3 = 0

        For i As Integer = 0 To Electronics.ListFiles.Items.Count - 1

            Electronics.ListFiles.SelectedIndex = i

            OpenData3()

            filetocopy3 = Electronics.txtOpenFiles.Lines(7)

            ' Path.GetFileName keeps only the name, so two sources with the same name in different
            ' folders map to the same target.
            Dim fileName As String = Path.GetFileName(filetocopy3)

            NewCopy = "C:\Copywriter_data\electronic_images\" & fileName

            ' Records with no picture path, or whose file no longer exists, are passed over and
            ' not counted.
            If filetocopy3 <> "" Then
                If System.IO.File.Exists(filetocopy3) = True Then
                    System.IO.File.Copy(filetocopy3, NewCopy)
                    CountImage3 = CountImage3 + 1
                End If
            End If

        Next

        ' Empties the buffer, as ShowAll3 does after its loop.
        Electronics.txtOpenFiles.Text = ""

        If CountImage3 > 0 Then
            MsgBox(CountImage3 & " " & "файла са копирани в папка: C:\Copywriter_data\ELECTRONIC_IMAGES !" & vbCrLf & "За да асоциирате снимка от C:\Copywriter_data\ELECTRONIC_IMAGES, трябва да изберете отново таргет към файла от бутона ИЗБЕРИ СНИМКА ! ", MsgBoxStyle.Information, "Copywriter")
        Else
            MsgBox("Няма асоциирани изображения или има преименувани графични файлове !", MsgBoxStyle.Information, "Copywriter")
        End If

    End Function

End Module
