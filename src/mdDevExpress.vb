' Supplies Turkish user-interface text for DevExpress grid, print-preview and editor controls by
' overriding the string lookup of each library's localizer base class. Each class converts the
' incoming enum id to its integer value and walks a Select Case that returns a fixed literal for
' that number, or an empty string when the number is not listed. No class holds fields or shared
' state, so every call is an independent lookup and one instance can serve any number of callers.
' DevExpress reads its captions through whichever localizer is active, so these overrides change
' nothing until an instance is assigned as the active localizer of its library.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting.Localization
Imports DevExpress.XtraGrid.Localization

''' <summary>
''' The module only groups the three localizer classes. It declares no fields or routines of its
''' own, so nothing here runs at load time, and the classes do nothing until something creates an
''' instance.
''' </summary>
Module mdDevExpress
    ''' <summary>
    ''' Grid localizer, derived from GridLocalizer. Its cases start at 0 and run without a gap up to
    ''' 176, so every grid id in that range has its own string. Ids below 0 or above 176 reach Case
    ''' Else.
    ''' </summary>
    Public Class MyGridLocalizer
        Inherits GridLocalizer
        ''' <summary>
        ''' Returns the Turkish text for one grid string id. Each listed case leaves the function
        ''' through its own Return, so the Select ends at the first match and no later case is
        ''' examined. Only an unmatched id reaches the final Return res.
        ''' </summary>
        Public Overrides Function GetLocalizedString(ByVal id As GridStringId) As String
            ' Starts as the empty string so that the fall-through path returns "" rather than
            ' Nothing. Listed ids return directly and never read or change it. Case Else assigns
            ' the same empty value again.
            Dim res As String = ""
            ' CInt turns the GridStringId value into its underlying integer, and the cases compare
            ' against those numbers rather than member names. Each string is therefore bound to
            ' whatever member carries that number in the referenced DevExpress assembly. Integer
            ' cases are not checked against the enum, so a change in its numbering would move the
            ' text to a different caption with no compile error.
            Select Case CInt(id)
                ' {0} is a composite-format placeholder. If the text is formatted with the value
                ' rapor.xml, the result is "rapor.xml Dosyası bulunamadı". Any literal brace added
                ' to a string like this must be doubled, because a lone brace makes String.Format
                ' throw a FormatException.
                Case 0
                    Return "{0} Dosyası bulunamadı"
                Case 1
                    Return "Değeri düzeltmek istiyor musunuz?"
                Case 2
                    Return "Özelleştirme"
                Case 3
                    Return "Sütunlar"
                Case 4
                    Return "Bandlar"
                Case 5
                    Return "Filtreyi Düzenle"
                Case 6
                    ' The parentheses in these filter-list entries are literal characters. They
                    ' are returned exactly as written and carry no formatting meaning.
                    Return "(Hepsi)"
                Case 7
                    Return "(Özel)"
                Case 8
                    Return "(Boş olanlar)"
                Case 9
                    Return "(Boş olmayanlar)"
                Case 10
                    Return "Özel Otomatik Filtre"
                Case 11
                    Return "Şuradaki satırları göster:"
                Case 12
                    ' In WinForms captions the ampersand marks the next letter as the keyboard
                    ' access key and is not displayed. "&Ve" shows as "Ve" with V underlined and
                    ' is reached with Alt+V, while "Ve&ya" puts the key on y. A literal ampersand
                    ' would have to be written as &&.
                    Return "&Ve"
                Case 13
                    Return "Ve&ya"
                Case 14
                    Return "Tama&m"
                Case 15
                    Return "Filtreyi &Temizle"
                Case 16
                    Return "Alan"
                Case 17
                    Return "Va&zgeç"
                Case 18
                    Return "(Bir değer girin)"
                Case 19
                    Return "(Bir işlev seçin)"
                Case 20
                    ' The # stands between the two hint sentences inside one returned value. Keep
                    ' it as it is when editing, because the whole text, separator included, goes
                    ' back to the caller as a single string.
                    Return "Tek bir karakteri belirtmek için _ kullanın#Bir seri karakter belirtmek için % kullanın"
                Case 21
                    Return "Hata"
                Case 22
                    ' The names for the summary types under ids 22 to 27 recur under 47 to 51 and
                    ' again under 163 to 167. Each id is its own case, so editing one of these
                    ' words leaves its twins unchanged.
                    Return "Toplam"
                Case 23
                    Return "En küçük"
                Case 24
                    Return "En büyük"
                Case 25
                    Return "Adet"
                Case 26
                    Return "Ortalama"
                Case 27
                    Return "Hiçbiri"
                Case 28
                    ' The placeholder carries the custom numeric format 0.##, which shows at least
                    ' one integer digit and at most two decimals and drops trailing zeros. Traced
                    ' through: 4 gives "TOP=4", 1.2 gives "TOP=1.2" and 2.456 gives "TOP=2.46".
                    ' The decimal separator comes from the culture used for formatting.
                    Return "TOP={0:0.##}"
                Case 29
                    ' MIN and MAKS use a bare {0}, so the value prints in its default string form
                    ' with no rounding. A minimum of 2.456 shows in full, whereas the sum and
                    ' average forms stop at two decimals.
                    Return "MIN={0}"
                Case 30
                    Return "MAKS={0}"
                Case 31
                    ' This case returns only the placeholder, so the formatted value alone, with
                    ' no label, becomes the text.
                    Return "{0}"
                Case 32
                    ' ORT uses the same 0.## pattern as TOP. An average of 10 divided by 3 prints
                    ' as "ORT=3.33", and an exact average of 5 prints as "ORT=5".
                    Return "ORT={0:0.##}"
                Case 33
                    Return "Artan Sıralama"
                Case 34
                    Return "Azalan Sıralama"
                Case 35
                    Return "Bu Sütunu Göster"
                Case 36
                    Return "Bu Sütunu Kaldır"
                Case 37
                    Return "Bu Sütuna Göre Grupla"
                Case 38
                    Return "Grubu Kaldır"
                Case 39
                    Return "Sütun Seçici"
                Case 40
                    Return "Sütun/Band Seçici"
                Case 41
                    Return "En Uygun Genişlik"
                Case 42
                    Return "Filtrenebilir"
                Case 43
                    Return "Filtreyi Temizle"
                Case 44
                    Return "En Uygun Genişlikler (bütün sütunlar)"
                Case 45
                    Return "Özet Bilgi Sıralamasını Temizle"
                Case 46
                    ' Holds three placeholders: {0} sits inside the quotes and {1} and {2} form a
                    ' range after it. Formatted with A, 1 and 5, it reads "'A' e göre 1 - 5". A
                    ' translation may reorder them, but dropping one silently loses that argument,
                    ' and adding {3} throws a FormatException when only three values are supplied.
                    Return "'{0}' e göre {1} - {2}"
                Case 47
                    Return "Toplam"
                Case 48
                    Return "En küçük"
                Case 49
                    Return "En büyük"
                Case 50
                    Return "Adet"
                Case 51
                    Return "Ortalama"
                Case 52
                    Return "Özel"
                Case 53
                    Return "Özet Bilgiye Göre Sırala"
                Case 54
                    Return "Grup Aralığı"
                Case 55
                    Return "Hiçbiri"
                Case 56
                    ' Ids 55 to 59 are the interval choices of one group. The "Hiçbiri" here
                    ' repeats the text of id 27 under its own number.
                    Return "Gün"
                Case 57
                    Return "Ay"
                Case 58
                    Return "Yıl"
                Case 59
                    Return "Akıllı"
                Case 60
                    Return "Grup Özet Bilgi Düzenleyici..."
                Case 61
                    Return "Deyim Düzenleyici..."
                Case 62
                    Return "Filtre Modu"
                Case 63
                    Return "Değer"
                Case 64
                    Return "Görünen Metin"
                Case 65
                    Return "Tümünü Göster"
                Case 66
                    Return "Tümünü Gizle"
                Case 67
                    Return "Gruplamayı Temizle"
                Case 68
                    Return "Gruplama Alanını Göster"
                Case 69
                    Return "Gruplama Alanını Gizle"
                Case 70
                    ' The view names in parentheses are left as literal English words inside the
                    ' Turkish caption, and each of the four print-settings ids keeps its own text.
                    Return "Yazdırma Ayarları (Grid View)"
                Case 71
                    Return "Yazdırma Ayarları (Card View)"
                Case 72
                    Return "Yazdırma Ayarları (Layout View)"
                Case 73
                    Return "Yazdırma Ayarları (Banded View)"
                Case 74
                    Return "Band Başlığı"
                Case 75
                    Return "Gruplama Alanı"
                Case 76
                    Return "Yeni Kart"
                Case 77
                    Return "Özelleştir"
                Case 78
                    Return "Filtrele"
                Case 79
                    Return "Sırala:"
                Case 80
                    ' {0} fills the slot after the literal "Kayıt N". Formatted with 7, the text
                    ' becomes "Kayıt N 7".
                    Return "Kayıt N {0}"
                Case 81
                    Return "Gruplandırmak istediğiniz sütunu buraya sürükleyin"
                Case 82
                    Return "Yeni bir satır eklemek için burayı tıklayın"
                Case 83
                    ' One string holds a semicolon-delimited list with runs of empty entries
                    ' between the named ones. Treat the separators as structure and keep their
                    ' number and order unchanged when translating. Removing one empty entry would
                    ' move every later name to its neighbour's position.
                    Return "Daha Eski;Geçen Ay;Bu ayın başları;Üç Hafta Önce;İki Hafta Önce;Geçen Hafta;;;;;;;;Dün;Bugün;Yarın;;;;;;;;Gelecek Hafta;İki Hafta Sonra;Üç Hafta Sonra;Bu ayın sonları;Gelecek Ay;Gelecek Aydan daha uzak;"
                Case 84
                    Return "Geçerli tablo için farklı yazdırma seçeneklerini ayarlama."
                Case 85
                    Return "Özel={0}"
                Case 86
                    Return "Adet={0}"
                Case 87
                    Return "Sıralamayı Kaldır"
                Case 88
                    Return "Filtre Düzenleyici..."
                Case 89
                    Return "Otomatik Filtre Satırını Gizle"
                Case 90
                    Return "Otomatik Filtre Satırını Göster"
                Case 91
                    Return "Arama Panelini Gizle"
                Case 92
                    Return "Arama Panelini Göster"
                Case 93
                    ' Ids 14, 93 and 111 all return "Tama&m", and ids 17, 94 and 112 all return
                    ' "Va&zgeç". Each serves its own dialog and is edited on its own. The access
                    ' letters m and z are the same in every copy.
                    Return "Tama&m"
                Case 94
                    Return "Va&zgeç"
                Case 95
                    Return "&Uygula"
                Case 96
                    Return "Filtre Düzenleyici"
                Case 97
                    Return "Yerleşimi özelleştirmek için için sütunları buraya sürükleyip bırakın"
                Case 98
                    Return "Yerleşimi özelleştirmek için için bandları buraya sürükleyip bırakın"
                Case 99
                    Return "Tek Kart"
                Case 100
                    Return "Tek Satır"
                Case 101
                    Return "Tek Sütun"
                Case 102
                    Return "Birden fazla Satır"
                Case 103
                    Return "Birden fazla Sütun"
                Case 104
                    Return "Carousel Modu"
                Case 105
                    Return "Gezdirme"
                Case 106
                    ' "Özelleştirme" appears under ids 2, 106 and 121. Each one is a distinct
                    ' case, so renaming one caption does not rename the others.
                    Return "Özelleştirme"
                Case 107
                    Return "Restore View"
                Case 108
                    Return "Detayı Büyüt"
                Case 109
                    Return "&Uygula"
                Case 110
                    Return "Daha &Fazla Kart Göster"
                Case 111
                    Return "Tama&m"
                Case 112
                    Return "Va&zgeç"
                Case 113
                    Return "Yerleşimi Kayde&t..."
                Case 114
                    Return "Yerleşimi &Yükle..."
                Case 115
                    Return "Özelleştirmeyi &Göster"
                Case 116
                    Return "Özelleştirmeyi &Gizle"
                Case 117
                    Return "Şablon Kartı Resetle"
                Case 118
                    Return "Şablon Kartı Daralt"
                Case 119
                    Return "Şablon Kart"
                Case 120
                    Return "Yerleşim İzleme"
                Case 121
                    Return "Özelleştirme"
                Case 122
                    Return "Başlıklar"
                Case 123
                    Return "Girintiler"
                Case 124
                    Return "Gizli Öğeler"
                Case 125
                    Return "Layout Tree View"
                Case 126
                    Return "Özellikler Tablosu"
                Case 127
                    Return "Metin Girintileri"
                Case 128
                    Return "Padding"
                Case 129
                    Return "Spacing"
                Case 130
                    Return "Alan Başlığın Yeri:"
                Case 131
                    Return "Grup Başlığının Yeri:"
                Case 132
                    Return "Alan Başlığının Hizalaması:"
                Case 133
                    Return "View"
                Case 134
                    Return "Yerleşim"
                Case 135
                    Return "Kartlar"
                Case 136
                    Return "Alanlar"
                Case 137
                    Return "Çizgileri Göster"
                Case 138
                    Return "Başlık Panelini Göster"
                Case 139
                    Return "Filtre Panelini Göster:"
                Case 140
                    Return "Scroll Görünürlüğü:"
                Case 141
                    Return "View Modu:"
                Case 142
                    Return "Yerleştirme Kuralı:"
                Case 143
                    Return "Kart Ucu Hizalama:"
                Case 144
                    Return "Aralıklar"
                Case 145
                    Return "Yatay Aralık"
                Case 146
                    Return "Dikey Aralık"
                Case 147
                    Return "Başlığı Göster"
                Case 148
                    Return "Expand Butonunu Göster"
                Case 149
                    Return "Çerçeveyi Göster"
                Case 150
                    Return "Hot-Tracking'e İzin Ver"
                Case 151
                    Return "Çerçeveyi Göster"
                Case 152
                    Return "İpucunu Göster"
                Case 153
                    Return "LayoutView Özelleştirme"
                Case 154
                    Return "Özelleştirme menüsü ve sürükle-bırak kullanılarak kart yerleşimi özelleştirilie ve View Layout sayfasında veri önizlenebilir"
                Case 155
                    ' The + joins the literals and vbCrLf, so the returned text holds a carriage
                    ' return and line feed between the statement and the question, and displays as
                    ' two lines.
                    Return "Yerleşim değişti." + vbCrLf + "Değişiklikleri kaydetmek istiyor musunuz?"
                Case 156
                    ' Two placeholders sit inside literal square brackets. Formatted with 3 and
                    ' 12, it reads "Kayıt [3 / 12]". Square brackets have no meaning in composite
                    ' format, unlike braces.
                    Return "Kayıt [{0} / {1}]"
                Case 157
                    ' Contains only a placeholder followed by a colon. Formatted with Ad, the
                    ' result is "Ad:".
                    Return "{0}:"
                Case 158
                    Return "Grup Özet Bilgisi Düzenleyici"
                Case 159
                    ' Ids 159 to 167 repeat the dialog-button and summary words already listed
                    ' above, each under its own number.
                    Return "Tamam"
                Case 160
                    Return "Vazgeç"
                Case 161
                    Return "Öğeler"
                Case 162
                    Return "Sıra"
                Case 163
                    Return "En küçük"
                Case 164
                    Return "En büyük"
                Case 165
                    Return "Ortalama"
                Case 166
                    Return "Toplam"
                Case 167
                    Return "Adet"
                Case 168
                    Return "Bul"
                Case 169
                    Return "Temizle"
                Case 170
                    ' Built with & instead of +. For String operands both operators concatenate
                    ' the same way. The vbCrLf between the sentences puts the second instruction
                    ' on its own line.
                    Return "Bütün satırları göstermek için ENTER'a basın veya Bul'u tıklayın." & vbCrLf & "Satırlarda aramak için, arayacağınız karakterleri yazın ve ENTER'a basın veya Bul'u tıklayın."
                Case 171
                    Return "Yeni Ekle"
                Case 172
                    Return "Yeni Özet Bilgi Ekle"
                Case 173
                    Return "Özet Bilgi Öğelerini Temizle"
                Case 174
                    Return "Böl"
                Case 175
                    Return "Bölümü kaldır"
                Case 176
                    ' The last listed grid id. {0} is followed by a literal ellipsis inside the
                    ' parentheses, so formatting with the text timeout gives "(timeout...)" at the
                    ' end of the message.
                    Return "Server isteği işlenirken bir hata oluştu ({0}...)"
                ' Unlisted ids get an empty string here. The base GridLocalizer text is not
                ' consulted, so such a caption comes back blank rather than in the library's
                ' default wording.
                Case Else
                    res = ""
            End Select
            ' Reached only from Case Else, because every other branch has already returned.
            Return res
        End Function
    End Class
    ''' <summary>
    ''' Print-preview localizer, derived from PreviewResLocalizer, covering the preview toolbar,
    ''' export and e-mail options, page setup, watermark and error text. Unlike the grid table, its
    ''' numbers start at 1 and skip many values, such as 5, 7, 9, 50 and 55. Each skipped number
    ''' falls through to the empty string.
    ''' </summary>
    Public Class MyPrintLocalizer
        Inherits PreviewResLocalizer
        ''' <summary>
        ''' Uses the same lookup shape as the grid version: integer cases on CInt(id), an early
        ''' Return for each match, and res as the fall-through value. This is the longest of the
        ''' three tables and ends at 562.
        ''' </summary>
        Public Overrides Function GetLocalizedString(ByVal id As PreviewStringId) As String
            Dim res As String = ""
            ' Case order does not affect the result because every case is a distinct constant. If
            ' a number were ever listed twice, only the first matching Case would run, and the
            ' later text would be unreachable.
            Select Case CInt(id)
                Case 1
                    ' Ids 1 to 4 are the generic dialog buttons. The grid and editor tables have
                    ' their own copies of these words, and each table is looked up only through
                    ' its own class.
                    Return "İptal"
                Case 2
                    Return "Tamam"
                Case 3
                    Return "Yardım"
                Case 4
                    Return "Uygula"
                Case 6
                    Return "Baskı Önizleme"
                Case 8
                    Return "Özelleştir"
                Case 10
                    Return "Yazdır"
                Case 12
                    Return "Doğrudan Yazdır"
                Case 14
                    Return "Sayfa Düzeni"
                Case 16
                    Return "Büyüteç"
                Case 18
                    Return "Yakınlaştır"
                Case 20
                    Return "Uzaklaştır"
                Case 22
                    Return "Yakınlaştırma Değeri"
                Case 24
                    Return "Arama"
                Case 26
                    Return "İlk Sayfa"
                Case 28
                    Return "Önceki Sayfa"
                Case 30
                    Return "Sonraki Sayfa"
                Case 32
                    Return "Son Sayfa"
                Case 34
                    Return "Çok Sayıda Sayfa"
                Case 36
                    Return "Arka Plan"
                Case 38
                    Return "Önizlemeyi Kapat"
                Case 40
                    Return "Üstbilgi ve Altbilgi"
                Case 42
                    Return "El Aracı"
                Case 44
                    Return "Belgeyi Dönüştür..."
                Case 46
                    Return "E-Posta ile Gönder..."
                Case 48
                    Return "Belge Haritası"
                Case 49
                    Return "Parametreler"
                Case 51
                    Return "Filigran"
                Case 52
                    Return "Ölçeklendirme"
                Case 53
                    ' PRNX appears as plain text in these captions. Nothing here checks file names
                    ' or extensions, so the strings only describe the format.
                    Return "Kayıtlı bir PRNX belgesini açar"
                Case 54
                    Return "Belgeyi PRNX olarak kaydeder"
                Case 56
                    Return "PDF Dosyası"
                Case 57
                    Return "Sayfa Yapısı"
                Case 59
                    Return "Metin Dosyası"
                Case 60
                    Return "Resim Dosyası"
                Case 62
                    Return "CSV Dosyası"
                Case 64
                    Return "MHT Dosyası"
                Case 66
                    Return "Excel Dosyası"
                Case 67
                    Return "Excel-2007 Dosyası"
                Case 69
                    Return "RTF Dosyası"
                Case 71
                    Return "HTML Dosyası"
                Case 73
                    Return "BMP Bitmap Format"
                Case 75
                    Return "GIF Grafik Değişim Formatı"
                Case 77
                    Return "JPEG Dosya Değişim Formatı"
                Case 79
                    Return "PNG Taşınabilir Ağ Grafik Formatı"
                Case 81
                    Return "TIFF Biçimlendirilmiş Resim Dosyası Formatı"
                Case 83
                    Return "EMF Geliştirilmiş Windows Metafile"
                Case 85
                    Return "WMF Windows Metafile"
                Case 88
                    ' Page counter with two placeholders. Formatted with 3 and 10, it reads "Sayfa
                    ' 3 / 10". Dropping {1} in a translation would hide the total without raising
                    ' any error, because String.Format ignores unused arguments.
                    Return "Sayfa {0} / {1}"
                Case 89
                    Return "Yakınlaştırma:"
                Case 90
                    Return "Hiçbiri"
                Case 92
                    ' Gives the same two numbers without the label, so 3 and 10 produce "3 / 10".
                    Return "{0} / {1}"
                Case 93
                    Return "Durdur"
                Case 108
                    Return "Sayfalar"
                Case 109
                    Return "Belge hiç sayfa içermiyor."
                Case 110
                    Return "Belge oluşturuluyor..."
                Case 111
                    Return "Ağ yazıcısı müsait değil."
                Case 112
                    Return "Sisteme yüklenmiş bir yazıcı yok!"
                Case 113
                    Return "Yazıcı geçerli değil. Lütfen yazıcı ayarlarınızı kontrol edin."
                Case 114
                    Return "Belgenin yazdırılması sırasında bir hata oluştu."
                Case 115
                    Return "Mevcut yazıcı seçilen sayfa boyutunu desteklemiyor. Yine de yazdırmaya devam edilsin mi?"
                Case 116
                    Return "Uyarı!"
                Case 117
                    Return "Bir veya daha fazla kenar boşluğu, sayfanın yazdırılabilir alanı dışına ayarlanmış. Devam edilsin mi?"
                Case 118
                    Return "Girilen sayfa aralığı geçerli değil."
                Case 119
                    Return "Yazıtipi boyutu 0 veya daha küçük bir rakam olamaz."
                Case 120
                    Return "Bu yazıtipi henüz desteklenmemektedir."
                Case 121
                    ' {0} and {1} are the two ends of the allowed range. Formatted with 1 and 100,
                    ' it reads "Değer 1 ve 100 arasında olmalıdır."
                    Return "Değer {0} ve {1} arasında olmalıdır."
                Case 122
                    Return "Değer geçerli bir ölçü değil."
                Case 123
                    ' {0} takes a file name, and the Turkish suffix written right after it is
                    ' fixed text. Formatted with rapor.pdf, it reads "... rapor.pdf dosyasına
                    ' erişilemedi."
                    Return "Başka bir işlem tarafından kullanıldığı için {0} dosyasına erişilemedi."
                Case 124
                    Return "{0} dosyası salt-okunur olarak ayarlanmış, dosya ismini değiştirerek tekrar deneyin."
                Case 125
                    Return "Bu dosyayı açmak istiyor musunuz?"
                Case 126
                    Return "Dönüştürme"
                Case 127
                    Return "Kontrol sınırları barkod için çok küçük."
                Case 128
                    Return "Metinde geçersiz karakterler var."
                Case 129
                    Return "Geçersiz metin formatı"
                Case 130
                    Return "İkili veri en fazla 1033 byte olabilir."
                Case 131
                    Return "Belge üzerindeki arama işlemi tamamlandı"
                Case 132
                    Return "Toplam Bulunan:"
                Case 133
                    Return "Hazır"
                Case 134
                    Return "Belge Farklı Dosyalar modunda dönüştürülemez. Tek Dosya veya Sayfa Sayfa Tek Dosya modunu kullanın."
                Case 135
                    Return "Oluşturulacak dosya çok büyük. Sayfa sayısını düşürmeyi deneyin veya birden fazla belge halinde bölün."
                Case 136
                    Return "Oluşturulacak dosya boyutu bir JPEG dosyası oluşturmak için çok büyük. Lütfen başka bir resim formatı veya dönüştürme türü seçin."
                Case 137
                    Return "Oluşturulacak dosya çok büyük. Lütfen resim çözünürlüğünü düşürmeyi deneyin veya başka bir dönüştürme türü seçin."
                Case 138
                    ' The figures written in this message and the next three are typed text, not
                    ' placeholders. They never change with the data, and their thousands
                    ' separators are literal characters, not culture formatting.
                    Return "Oluşturulan Excel dosyası 65,536'dan fazla satır içerdiği için XLS dosyası için çok büyük. Bunun yerine Excel-2007 (XLSX) formatını tercih edin."
                Case 139
                    Return "Oluşturulan Excel dosyası 256'dan fazla sütun içerdiği için XLS dosyası için çok büyük. Bunun yerine Excel-2007 (XLSX) formatını tercih edin."
                Case 140
                    Return "Oluşturulan Excel dosyası 1,048,576'dan fazla satır içerdiği için XLS dosyası için çok büyük. Raporunuzdaki satır sayısını azaltarak tekrar deneyin."
                Case 141
                    Return "Oluşturulan Excel dosyası 16,384'den fazla sütun içerdiği için XLSX dosyası için çok büyük. Raporunuzdaki sütun sayısını azaltarak tekrar deneyin."
                Case 143
                    Return "Belirtilen dosya PRNX uzantısına sahip değil. Yine de devam edilsin mi?"
                Case 145
                    Return "Belirtilen dosya PRNX formatında geçerli bir XML verisi içermiyor. Yükleme durduruldu."
                Case 146
                    ' {0} takes a page number. Formatted with 12, it reads "Bu belgede 12 numaralı
                    ' bir sayfa yok."
                    Return "Bu belgede {0} numaralı bir sayfa yok."
                Case 147
                    Return "Yazdırma"
                Case 148
                    ' vbCrLf splits the message into a statement line and a suggestion line.
                    Return "Dizin çok uzun." + vbCrLf + "Daha kısa bir isim deneyin."
                Case 149
                    Return "Geçerli XML verisi içermediği veya izin verilen boyutu aştığı için belirtilen dosya yüklenemedi."
                Case 150
                    ' {0} has only one slot, so several parameter names would have to arrive
                    ' already joined into one value to appear in the message.
                    Return "Belirtilen parametreler mevcut değil: {0}."
                Case 151
                    ' Ids 151 and 152 are the unit labels. The "mm" is a plain literal, returned
                    ' unchanged like any other entry.
                    Return "İnç"
                Case 152
                    Return "mm"
                Case 153
                    Return "Üst"
                Case 154
                    Return "Alt"
                Case 155
                    Return "Sol"
                Case 156
                    Return "Sağ"
                Case 157
                    ' Ids 157 to 183 name drawing shapes one per id, and 184 is absent, so it
                    ' falls to Case Else.
                    Return "Dikdörtgen"
                Case 158
                    Return "Elips"
                Case 159
                    Return "Ok"
                Case 160
                    Return "Yukarı Ok"
                Case 161
                    Return "Aşağı Ok"
                Case 162
                    Return "Sol Ok"
                Case 163
                    Return "Sağ Ok"
                Case 164
                    Return "Çokgen"
                Case 165
                    Return "Üçgen"
                Case 166
                    Return "Kare"
                Case 167
                    Return "Beşgen"
                Case 168
                    Return "Altıgen"
                Case 169
                    Return "Sekizgen"
                Case 170
                    Return "Yıldız"
                Case 171
                    Return "3-Noktalı Yıldız"
                Case 172
                    Return "4-Noktalı Yıldız"
                Case 173
                    Return "5-Noktalı Yıldız"
                Case 174
                    Return "6-Noktalı Yıldız"
                Case 175
                    Return "8-Noktalı Yıldız"
                Case 176
                    Return "Çizgi"
                Case 177
                    Return "Eğimli Çizgi"
                Case 178
                    Return "Geriye Eğimli Çizgi"
                Case 179
                    Return "Yatay Çizgi"
                Case 180
                    Return "Dikey Çizgi"
                Case 181
                    Return "Çapraz İşareti"
                Case 182
                    Return "Kaşlı Ayraç"
                Case 183
                    Return "Parantez"
                Case 185
                    Return "Sayfa"
                Case 186
                    Return "Resim Seç"
                Case 187
                    Return "Genişlet"
                Case 188
                    Return "Kırp"
                Case 189
                    Return "Yakınlaştır"
                Case 190
                    ' Ids 190 to 200 return words already written in capitals, including the
                    ' dotted capital İ. No case conversion happens in this method, so the text is
                    ' returned exactly as typed.
                    Return "EN KISA SÜREDE"
                Case 191
                    Return "GİZLİ"
                Case 192
                    Return "KOPYA"
                Case 193
                    Return "KOPYALANMAZ"
                Case 194
                    Return "TASLAK"
                Case 195
                    Return "DENEME"
                Case 196
                    Return "ORİJİNAL"
                Case 197
                    Return "KİŞİYE ÖZEL"
                Case 198
                    Return "ÖRNEK"
                Case 199
                    Return "ÇOK GİZLİ"
                Case 200
                    Return "ACİL"
                Case 201
                    Return "Yatay"
                Case 202
                    Return "Dikey"
                Case 203
                    Return "Geriye Diyagonal"
                Case 204
                    Return "İleriye Diyagonal"
                Case 205
                    ' Ids 205 to 210 hold the two position sets. "Ortada" is written twice, under
                    ' 206 and 209, so each set has its own middle entry.
                    Return "Altta"
                Case 206
                    Return "Ortada"
                Case 207
                    Return "Üstte"
                Case 208
                    Return "Solda"
                Case 209
                    Return "Ortada"
                Case 210
                    Return "Sağda"
                Case 211
                    Return "Önde"
                Case 212
                    Return "Arkada"
                Case 213
                    Return "Tümü"
                Case 214
                    Return "Sayfalar:"
                Case 216
                    ' Ids 216 to 226 pair document types with the "Farklı Kaydet" caption before
                    ' them, and 215 is absent.
                    Return "Farklı Kaydet"
                Case 217
                    Return "PDF Belgesi"
                Case 218
                    Return "HTML Belgesi"
                Case 219
                    Return "MHT Belgesi"
                Case 220
                    Return "Zenginleştirilmiş Metin Belgesi"
                Case 221
                    Return "XLS Belgesi"
                Case 222
                    Return "XLSX Belgesi"
                Case 223
                    Return "CSV Belgesi"
                Case 224
                    Return "Metin Belgesi"
                Case 225
                    Return "Yerel Format"
                Case 226
                    Return "XPS Belgesi"
                Case 227
                    Return "Dosya"
                Case 228
                    Return "Görünüm"
                Case 229
                    Return "Arka Plan"
                Case 230
                    Return "Sayfa Ayarları"
                Case 231
                    Return "Yazdır"
                Case 232
                    Return "Doğrudan Yazdır"
                Case 233
                    Return "Dönüştür"
                Case 234
                    Return "Gönder"
                Case 235
                    Return "Kapat"
                Case 236
                    Return "Araç Çubuğu"
                Case 237
                    Return "Durum Çubuğu"
                Case 238
                    Return "Sürekli Form"
                Case 239
                    Return "Tek Sayfa"
                Case 240
                    Return "Arka Plan Rengi"
                Case 241
                    Return "Filigran"
                Case 242
                    Return "Sayfa Genişliği"
                Case 243
                    Return "Metin Genişliği"
                Case 244
                    Return "Tüm Sayfa"
                Case 245
                    Return "İki Sayfa"
                Case 246
                    ' The square brackets and # are literal characters. Composite format treats
                    ' only braces as special, so these tokens are returned and shown as written.
                    Return "[Sayfa #]"
                Case 247
                    Return "[Sayfa # / #]"
                Case 248
                    Return "[Baskı Tarihi]"
                Case 249
                    Return "[Baskı Saati]"
                Case 250
                    Return "[Kullanıcı]"
                Case 252
                    Return "Kimden:"
                Case 253
                    Return "Araç Çubuğu"
                Case 254
                    Return "Ana Menü"
                Case 255
                    Return "Durum Çubuğu"
                Case 256
                    Return "Ölçeklendirme"
                Case 257
                    Return "Ayarla:"
                Case 258
                    ' The leading % is plain text. It is not a format specifier because it lies
                    ' outside any brace pair.
                    Return "% normal boyut"
                Case 259
                    Return "Uydur"
                Case 260
                    Return "sayfa genişliği"
                Case 261
                    Return "Sayfa Aralığı:"
                Case 262
                    Return "İmajları Jpeg'e çevir"
                Case 263
                    Return "Sıkıştırılmış"
                Case 264
                    Return "Açarken Yazdırma iletişim kutusunu göster"
                Case 265
                    Return "Bu yazıtiplerini ekleme:"
                Case 266
                    Return "Güvenlik Parolası:"
                Case 267
                    Return "Resim Kalitesi:"
                Case 268
                    Return "En Düşük"
                Case 269
                    Return "Düşük"
                Case 270
                    Return "Orta"
                Case 271
                    Return "Yüksek"
                Case 272
                    Return "En Yüksek"
                Case 273
                    Return "Yazar:"
                Case 274
                    Return "Uygulama:"
                Case 275
                    Return "Başlık:"
                Case 276
                    Return "Konu:"
                Case 277
                    Return "Anahtar Sözcükler:"
                Case 278
                    Return "Yok"
                Case 279
                    ' The "150 dpi" inside the caption is fixed text, unrelated to any resolution
                    ' value the program holds.
                    Return "Düşük Çözünürlük (150 dpi)"
                Case 280
                    Return "Yüksek Çözünürlük"
                Case 281
                    Return "Yok"
                Case 282
                    Return "Sayfa ekleme, Silme ve Döndürme"
                Case 283
                    Return "Form alanlarını doldurma ve İmzalama"
                Case 284
                    Return "Yorumlama, Form alanlarını doldurma ve İmzalama"
                Case 285
                    Return "Sayfa ayıklama dışında"
                Case 286
                    Return "Belge Açma Parolasını Onaylayın"
                Case 287
                    Return "Lütfen belge açma parolasını onaylayın. Parolayı not ettiğinize emin olun. Belgeyi açmak için gerekecektir."
                Case 288
                    ' Ids 286 to 292 form a confirmation flow for two passwords. Each prompt and
                    ' title has its own id, and 292 is the separate mismatch message.
                    Return "Belge Açma Parolası :"
                Case 289
                    Return "İzinler Parolasını Onaylayın"
                Case 290
                    Return "Lütfen belge izinleri parolasını onaylayın. Parolayı not ettiğinize emin olun. Belgeyi düzenlemek için gerekecektir."
                Case 291
                    Return "İzinler Parolası :"
                Case 292
                    Return "Onay parolası eşleşmiyor. Lütfen parolayı tekrar girin."
                Case 293
                    Return "Dönüştürme Türü:"
                Case 294
                    ' The export-mode words "Tek Dosya", "Sayfa Sayfa Tek Dosya" and "Farklı
                    ' Dosyalar" recur in several option groups with inconsistent capitalisation,
                    ' such as "Tek dosya" under 321 and 325. Each id returns only its own literal.
                    Return "Tek Dosya"
                Case 295
                    Return "Sayfa Sayfa Tek Dosya"
                Case 296
                    Return "Farklı Dosyalar"
                Case 297
                    Return "Karakter Seti:"
                Case 298
                    Return "HTML Başlığı:"
                Case 299
                    Return "Enter karakterlerini kaldır"
                Case 300
                    Return "HTML içine Resimleri İliştir"
                ' "Sayfa Aralığı:" is repeated under 301, 307, 323, 328, 333 and 339, one copy for
                ' each export option page.
                Case 301
                    Return "Sayfa Aralığı:"
                Case 302
                    Return "Kenarlık Kalınlığı:"
                Case 303
                    Return "Kenarlık Rengi:"
                Case 304
                    Return "Dönüştürme Türü:"
                Case 305
                    Return "Tek Dosya"
                Case 306
                    Return "Sayfa Sayfa Tek Dosya"
                Case 307
                    Return "Sayfa Aralığı:"
                Case 308
                    Return "Filigranları da ekle"
                Case 309
                    Return "Metin Ayracı:"
                Case 310
                    Return "TAB"
                Case 311
                    Return "Kodlama:"
                Case 312
                    Return "Metinleri tırnak içine al"
                Case 313
                    Return "Metin Dönüştürme Türü:"
                Case 314
                    Return "Değer"
                Case 315
                    Return "Metin"
                Case 316
                    Return "Tablo çizgilerini göster"
                Case 317
                    Return "Değerlerin biçimlerini kullarak dışa ver"
                Case 318
                    Return "Bağlantıları da ekle"
                Case 319
                    Return "Sayfa Adı:"
                Case 320
                    Return "Dönüştürme Türü:"
                Case 321
                    Return "Tek dosya"
                Case 322
                    Return "Farklı dosyalar"
                Case 323
                    Return "Sayfa Aralığı:"
                Case 324
                    Return "Dönüştürme Türü:"
                Case 325
                    Return "Tek dosya"
                Case 326
                    Return "Sayfa Sayfa Tek Dosya"
                Case 327
                    Return "Farklı dosyalar"
                Case 328
                    Return "Sayfa Aralığı:"
                Case 329
                    Return "Dönüştürme Türü:"
                Case 330
                    Return "Tek Dosya"
                Case 331
                    Return "Sayfa Sayfa Tek Dosya"
                Case 332
                    Return "Farklı Dosyalar"
                Case 333
                    Return "Sayfa Aralığı:"
                Case 334
                    Return "Kenarlık Kalınlığı:"
                Case 335
                    Return "Kenarlık Rengi:"
                Case 336
                    Return "Resim Formatı:"
                Case 337
                    Return "Çözünürlük (dpi):"
                Case 338
                    Return "NativeFormatCompressed"
                Case 339
                    Return "Sayfa Aralığı:"
                Case 340
                    Return "Sıkıştırma:"
                Case 341
                    Return "Sıkıştırma yok"
                Case 342
                    Return "Normal"
                Case 343
                    Return "En fazla"
                Case 344
                    Return "Hızlı"
                Case 345
                    Return "Çok hızlı"
                Case 346
                    Return "Oluşturan:"
                Case 347
                    Return "Kategori:"
                Case 348
                    Return "Başlık:"
                Case 349
                    Return "Konu:"
                Case 350
                    Return "Anahtar Kelimeler:"
                Case 351
                    Return "Belge Sürümü:"
                Case 352
                    Return "Açıklama:"
                Case 353
                    Return "Dönüştürme Dizini:"
                Case 354
                    ' Ids 354 to 364 are titles for the option dialogs, one per export format. The
                    ' same format names recur throughout the later caption runs.
                    Return "PDF Dönüştürme Seçenekleri"
                Case 355
                    Return "EXCEL Dönüştürme Seçenekleri"
                Case 356
                    Return "EXCEL-2007 Dönüştürme Seçenekleri"
                Case 357
                    Return "Metin Dosyası Dönüştürme Seçenekleri"
                Case 358
                    Return "CSV Dönüştürme Seçenekleri"
                Case 359
                    Return "Resim Dönüştürme Seçenekleri"
                Case 360
                    Return "HTML Dönüştürme Seçenekleri"
                Case 361
                    Return "MHT Dönüştürme Seçenekleri"
                Case 362
                    Return "RTF Dönüştürme Seçenekleri"
                Case 363
                    Return "Yerel Seçenekler"
                Case 364
                    Return "XPS Dönüştürme Seçenekleri"
                Case 365
                    Return "Baskı Önizleme"
                Case 366
                    Return "Yazdır"
                Case 367
                    Return "Sayfa Düzeni"
                Case 368
                    Return "Dolaşma"
                Case 369
                    Return "Yakınlaştır"
                Case 370
                    Return "Sayfa Zemini"
                Case 371
                    Return "Dönüştür"
                Case 372
                    Return "Belge"
                Case 373
                    Return "Yer İmleri"
                Case 374
                    Return "Parametreler"
                Case 375
                    Return "Bul"
                Case 376
                    Return "İmleç"
                Case 377
                    Return "El Aracı"
                Case 378
                    Return "Seçenekler"
                Case 379
                    Return "Yazdır"
                Case 380
                    Return "Doğrudan Yazdır"
                Case 381
                    Return "Özel Kenar Boşlukları..."
                Case 382
                    Return "Üstbilgi ve Altbilgi"
                Case 383
                    Return "Büyüteç Aracı"
                Case 384
                    Return "Uzaklaştır"
                Case 385
                    ' Ids 365 to 403 are short ribbon-style captions. Several repeat earlier words
                    ' under new numbers, such as "Yazdır" under 10, 231, 366 and 379.
                    Return "Tam:"
                Case 386
                    Return "Yakınlaştır"
                Case 387
                    Return "İlk Sayfa"
                Case 388
                    Return "Önceki Sayfa"
                Case 389
                    Return "Sonraki Sayfa"
                Case 390
                    Return "Son Sayfa"
                Case 391
                    Return "Çok Sayıda Sayfa"
                Case 392
                    Return "Sayfa Rengi"
                Case 393
                    Return "Filigran"
                Case 394
                    Return "Dönüştür"
                Case 395
                    Return "E-Posta"
                Case 396
                    Return "Baskı Önizlemeyi Kapat"
                Case 397
                    Return "Ölçek"
                Case 398
                    Return "Yönlendirme"
                Case 399
                    Return "Boyut"
                Case 400
                    Return "Kenar Boşlukları"
                Case 401
                    Return "Yakınlaştırma Oranı"
                Case 402
                    Return "Kaydet"
                Case 403
                    Return "Aç"
                Case 404
                    Return "Belge Haritası"
                Case 405
                    Return "Parametreler"
                Case 406
                    Return "Bul"
                Case 407
                    Return "Fare İmleci"
                Case 408
                    Return "El Aracı"
                Case 409
                    Return "Seçenekler"
                Case 410
                    ' The key names in parentheses are display text only. Returning them here
                    ' binds no shortcut, so editing them changes the caption and not the key that
                    ' runs the command.
                    Return "Yazdır (Ctrl + P)"
                Case 411
                    Return "Doğrudan Yazdır"
                Case 412
                    Return "Sayfa Düzeni"
                Case 413
                    Return "Üstbilgi ve Altbilgi"
                Case 414
                    Return "Büyüteç Aracı"
                Case 415
                    Return "Uzaklaştır"
                Case 416
                    Return "Yakınlaştır"
                Case 417
                    Return "İlk Sayfa (Ctrl + Home)"
                Case 418
                    Return "Önceki Sayfa (PageUp)"
                Case 419
                    Return "Sonraki Sayfa (PageDown)"
                Case 420
                    Return "Son Sayfa (Ctrl + End)"
                Case 421
                    Return "Çok Sayıda Sayfa İzleme"
                Case 422
                    Return "Zemin Rengi"
                Case 423
                    Return "Filigran"
                Case 424
                    Return "Dönüştür..."
                Case 425
                    Return "E-Posta..."
                Case 426
                    Return "Önizlemeyi Kapat"
                Case 427
                    Return "Ölçek"
                Case 428
                    Return "Sayfa Yönlendirme"
                Case 429
                    Return "Sayfa Boyutu"
                Case 430
                    Return "Kenar Boşlukları"
                Case 431
                    Return "Yakınlaştır"
                Case 432
                    Return "Sayfa Düzeni"
                Case 433
                    Return "Kaydet (Ctrl + S)"
                Case 434
                    Return "Aç (Ctrl + O)"
                Case 435
                    ' The descriptions from 435 to 465 follow the captions from 404 to 434 one for
                    ' one, with the description id equal to the caption id plus 31. For example,
                    ' 410 "Yazdır (Ctrl + P)" pairs with 441, and 434 "Aç" pairs with 465.
                    Return "Belgenin yapısal içeriği üzerinde gezinmeyi sağlayan Belge Haritasını açar."
                Case 436
                    Return "Rapor parametreleri için değerler girilmesini sağlayan Parametreler panosunu açar."
                Case 437
                    Return "Belgede bir metin bulmak için iletişim kutusu gösterir."
                Case 438
                    Return "Fare imlecini göster."
                Case 439
                    Return "Sayfalar arasında kolayca gezinmeyi sağlayan El Aracını aktive eder."
                Case 440
                    Return "Baskı Seçenekleri iletişim kutusunu açar."
                Case 441
                    Return "Yazdırmadan önce yazıcı, baskı sayısı ve diğer yazdırma seçeneklerini ayarlamaya izin verir."
                Case 442
                    Return "Belgeyi geçerli yazıcıya doğrudan gönderir."
                Case 443
                    Return "Sayfa Düzeni iletişim kutusunu gösterir."
                Case 444
                    Return "Belgenin Üstbilgi ve Altbilgisini düzenleme."
                Case 445
                    ' The trailing underscore continues the Return onto the next source line. The
                    ' two vbCrLf values leave one blank line between the first sentence and the
                    ' explanation.
                    Return "Büyüteç Aracını aktive eder." _
                    + vbCrLf + vbCrLf + "Sayfa üzerinde bir kez tıklandığında sayfanın tamamı görüntülenir, tekrar tıklandığında normal boyutunda görüntülenir."
                Case 446
                    Return "Sayfayı daha küçük boyutta görüntülemek için uzaklaştırma."
                Case 447
                    Return "Belgenin yakın plan görüntüsü için yakınlaştırma."
                Case 448
                    Return "Belgenin ilk sayfasını görüntüler."
                Case 449
                    Return "Belgenin bir önceki sayfasını görüntüler."
                Case 450
                    Return "Belgenin bir sonraki sayfasını görüntüler."
                Case 451
                    Return "Belgenin son sayfasını görüntüler."
                Case 452
                    Return "Birden fazla sayfayı, önizleme ekranına dizer."
                Case 453
                    Return "Belge sayfalarının zemini için bir renk seçiniz."
                Case 454
                    Return "Sayfa içeriğinin önüne iz şeklinde metin veya resim ekler." _
                    + vbCrLf + vbCrLf + "Genellikle belgenin özel olarak düzenlendiğini belirtmek için kullanılır."
                Case 455
                    Return "Belge çeşitli türlerden birine dönüştürülerek diske kaydedilir."
                Case 456
                    Return "Belgeyi uygun türlerden birine dönüştürerek e-posta iletisine ekler."
                Case 457
                    Return "Baskı Önizleme penceresini kapatır"
                Case 458
                    Return "Belgenin yazıcı çıktısını, orijinal boyuta göre oranlayarak küçültür veya büyütür."
                Case 459
                    Return "Sayfaları yatay veya dikey olarak yönlendirme."
                Case 460
                    Return "Belge için kağıt boyutu seçimi."
                Case 461
                    Return "Mevcut belge için kenar boşluğu ayarlarının seçimi." _
                    + vbCrLf + vbCrLf + "Belge için özel kenar boşluğu değerleri ayarlamak için Özel Kenar Boşlukları menüsüne tıklayın."
                Case 462
                    Return "Belge önizlemenin yakınlaştırma seviyesini ayarlar."
                Case 463
                    Return "Sayfa Düzeni iletişim kutusunu açar."
                Case 464
                    Return "Belgeyi PRNX formatında kaydeder."
                Case 465
                    Return "Diskte kayıtlı bir PRNX belgesini açar."
                Case 466
                    ' Ids 466 to 475 and 476 to 484 repeat the file-type names. The second run has
                    ' no HTML entry, so it holds nine names against ten in the first, and each id
                    ' stays independent.
                    Return "PDF Dosyası"
                Case 467
                    Return "HTML Dosyası"
                Case 468
                    Return "MHT Dosyası"
                Case 469
                    Return "RTF Dosyası"
                Case 470
                    Return "XLS Dosyası"
                Case 471
                    Return "XLSX Dosyası"
                Case 472
                    Return "CSV Dosyası"
                Case 473
                    Return "Metin Dosyası"
                Case 474
                    Return "Resim Dosyası"
                Case 475
                    Return "XPS Dosyası"
                Case 476
                    Return "PDF Dosyası"
                Case 477
                    Return "MHT Dosyası"
                Case 478
                    Return "RTF Dosyası"
                Case 479
                    Return "XLS Dosyası"
                Case 480
                    Return "XLSX Dosyası"
                Case 481
                    Return "CSV Dosyası"
                Case 482
                    Return "Metin Dosyası"
                Case 483
                    Return "Resim Dosyası"
                Case 484
                    Return "XPS Dosyası"
                Case 485
                    ' Ids 485 to 494 and 495 to 503 are the matching longer descriptions. As
                    ' above, the second run lacks the "Web Sayfası" entry and so is one shorter.
                    Return "Adobe PDF Formatı"
                Case 486
                    Return "Web Sayfası"
                Case 487
                    Return "Salt Metin"
                Case 488
                    Return "Değerlerin Virgül ile ayrıldığı Metin Dosyası"
                Case 489
                    Return "Tek Dosya Olarak Web Sayfası"
                Case 490
                    Return "Microsoft Excel 2000-2003 Çalışma Kitabı"
                Case 491
                    Return "Microsoft Excel 2007 Çalışma Kitabı"
                Case 492
                    Return "Zengin Metin Formatı (Word)"
                Case 493
                    Return "BMP, GIF, JPEG, PNG, TIFF, EMF, WMF"
                Case 494
                    Return "XPS"
                Case 495
                    Return "Adobe PDF Formatı"
                Case 496
                    Return "Salt Metin"
                Case 497
                    Return "Değerlerin Virgül ile ayrıldığı Metin Dosyası"
                Case 498
                    Return "Tek Dosya Web Sayfası"
                Case 499
                    Return "Microsoft Excel 2000-2003 Çalışma Kitabı"
                Case 500
                    Return "Microsoft Excel 2007 Çalışma Kitabı"
                Case 501
                    Return "Zengin Metin Formatı (Word)"
                Case 502
                    Return "BMP, GIF, JPEG, PNG, TIFF, EMF, WMF"
                Case 503
                    Return "XPS"
                Case 504
                    Return "PDF Dönüştür"
                Case 505
                    Return "HTML Dönüştür"
                Case 506
                    Return "Metine Dönüştür"
                Case 507
                    Return "CSV Olarak Dönüştür"
                Case 508
                    Return "MHT Dönüştür"
                Case 509
                    Return "XLS Dönüştür"
                Case 510
                    Return "XLSX Dönüştür"
                Case 511
                    Return "RTF Dönüştür"
                Case 512
                    Return "Resime Dönüştür"
                Case 513
                    ' This e-mail caption run, 513 to 520, also has no HTML entry, which makes it
                    ' one shorter than the export run 504 to 512 above it.
                    Return "PDF E-Posta"
                Case 514
                    Return "Metin E-Posta"
                Case 515
                    Return "CSV E-Posta"
                Case 516
                    Return "MHT E-Posta"
                Case 517
                    Return "XLS E-Posta"
                Case 518
                    Return "XLSX E-Posta"
                Case 519
                    Return "RTF E-Posta"
                Case 520
                    Return "Resim E-Posta"
                Case 521
                    ' Descriptions 521 to 529 match export captions 504 to 512 in the same order,
                    ' and 530 to 537 match e-mail captions 513 to 520. Caption id plus 17 gives
                    ' its description, for example 504 "PDF Dönüştür" and 521.
                    Return "Belgeyi PDF olarak dönüştürür ve diske kaydeder."
                Case 522
                    Return "Belgeyi HTML olarak dönüştürür ve diske kaydeder."
                Case 523
                    Return "Belgeyi salt metin olarak dönüştürür ve diske kaydeder."
                Case 524
                    Return "Belgeyi CSV dosyası olarak dönüştürür ve diske kaydeder."
                Case 525
                    Return "Belgeyi MHT olarak dönüştürür ve diske kaydeder."
                Case 526
                    Return "Belgeyi XLS olarak dönüştürür ve diske kaydeder."
                Case 527
                    Return "Belgeyi XLSX olarak dönüştürür ve diske kaydeder."
                Case 528
                    Return "Belgeyi RTF olarak dönüştürür ve diske kaydeder."
                Case 529
                    Return "Belgeyi resime dönüştürerek diske kaydeder."
                Case 530
                    Return "Belgeyi PDF olarak dönüştürerek e-posta iletisine ekler."
                Case 531
                    Return "Belgeyi salt metin olarak dönüştürerek e-posta iletisine ekler."
                Case 532
                    Return "Belgeyi CSV dosyasına dönüştürerek e-posta iletisine ekler."
                Case 533
                    Return "Belgeyi MHT formatına dönüştürerek e-posta iletisine ekler."
                Case 534
                    Return "Belgeyi XLS olarak dönüştürerek e-posta iletisine ekler."
                Case 535
                    Return "Belgeyi XLSX olarak dönüştürerek e-posta iletisine ekler."
                Case 536
                    Return "Belgeyi RTF olarak dönüştürerek e-posta iletisine ekler."
                Case 537
                    Return "Belgeyi resim dosyasına dönüştürerek e-posta iletisine ekler."
                Case 538
                    ' Ids 538 and 539 are the orientation pair. Ids 540 to 543 and 546 to 549
                    ' repeat the same four margin names, while 544 and 545 are absent and return
                    ' the empty string.
                    Return "Dikey"
                Case 539
                    Return "Yatay"
                Case 540
                    Return "Normal"
                Case 541
                    Return "Dar"
                Case 542
                    Return "Dengeli"
                Case 543
                    Return "Geniş"
                Case 546
                    Return "Normal"
                Case 547
                    Return "Dar"
                Case 548
                    Return "Dengeli"
                Case 549
                    Return "Geniş"
                Case 550
                    ' Builds a two-line block: the first line pairs Üst with {0} and Alt with {1},
                    ' and the second pairs Sol with {2} and Sağ with {3}, with two tabs around
                    ' each value. Formatted with 1, 2, 3 and 4, the first line ends "Alt:" tab tab
                    ' "2", and the second starts "Sol:" tab tab "3". vbNewLine is a carriage
                    ' return and line feed on Windows.
                    Return "Üst:" + vbTab + vbTab + "{0}" + vbTab + vbTab + "Alt:" + vbTab + vbTab + "{1}" + vbNewLine + _
                            "Sol:" + vbTab + vbTab + "{2}" + vbTab + vbTab + "Sağ:" + vbTab + vbTab + "{3}"
                Case 551
                    ' Joins two values with a literal x. Formatted with 210 and 297, it reads "210
                    ' x 297".
                    Return "{0} x {1}"
                Case 552
                    ' A file-dialog filter built from description|pattern pairs, with {0} used
                    ' twice for one extension. Formatted with .prnx, it becomes "Önizleme Belge
                    ' Dosyaları (*.prnx)|*.prnx|Tüm Dosyalar (*.*)|*.*": two pairs and three bars.
                    ' WinForms file dialogs reject a filter whose bars do not pair each
                    ' description with a pattern.
                    Return "Önizleme Belge Dosyaları (*{0})|*{0}|Tüm Dosyalar (*.*)|*.*"
                Case 553
                    Return "Aç"
                Case 554
                    Return "Belge Açma Parolası"
                Case 555
                    Return "İzinler"
                Case 556
                    Return "(Yok)"
                Case 557
                    Return "Gönder"
                Case 558
                    Return "Sıfırla"
                Case 559
                    Return "Seçenekler"
                Case 560
                    Return "(Yok)"
                Case 561
                    Return "(Resim)"
                Case 562
                    Return "(Metin)"
                ' Covers every gap in the numbering as well as ids above 562, and each of them
                ' yields an empty caption.
                Case Else
                    res = ""
            End Select
            ' Reached only through Case Else.
            Return res
        End Function
    End Class
    ''' <summary>
    ''' Editor localizer, derived from the XtraEditors Localizer, covering shared editor texts, file
    ''' dialogs, filter and expression builders, and progress and zoom captions. Its cases run from
    ''' 1 to 293 without a gap, so id 0 and anything above 293 fall to Case Else.
    ''' </summary>
    Public Class MyEditorLocalizer
        Inherits Localizer
        ''' <summary>
        ''' Converts the StringId to its integer and returns the matching literal. It has the same
        ''' early-return shape as the other two classes, so res is read only when no case matches.
        ''' </summary>
        Public Overrides Function GetLocalizedString(ByVal id As StringId) As String
            Dim res As String = ""
            Select Case CInt(id)
                Case 1
                    Return "Hata"
                Case 2
                    Return "Geçersiz Değer"
                Case 3
                    Return "İşaretli"
                Case 4
                    Return "İşaretsiz"
                Case 5
                    Return "Belirsiz"
                Case 6
                    Return "Bugün"
                Case 7
                    Return "Temizle"
                Case 8
                    Return "Tamam"
                Case 9
                    Return "Vazgeç"
                Case 10
                    Return "İlk"
                Case 11
                    Return "Önceki"
                Case 12
                    Return "Önceki Sayfa"
                Case 13
                    Return "Sonraki"
                Case 14
                    Return "Sonraki Sayfa"
                Case 15
                    Return "Son"
                Case 16
                    Return "Ekle"
                Case 17
                    Return "Sil"
                Case 18
                    Return "Düzenle"
                Case 19
                    Return "Düzenlemeyi Bitir"
                Case 20
                    Return "Düzenlemeden Vazgeç"
                Case 21
                    ' Record counter with two placeholders. Formatted with 4 and 20, it reads
                    ' "Kayıt 4 / 20", with no brackets, unlike grid id 156.
                    Return "Kayıt {0} / {1}"
                Case 22
                    Return "Kes"
                Case 23
                    Return "Kopyala"
                Case 24
                    Return "Yapıştır"
                Case 25
                    Return "Sil"
                Case 26
                    Return "Yükle"
                Case 27
                    Return "Kaydet"
                Case 28
                    ' An open-dialog filter with six description|pattern pairs joined by eleven
                    ' bars. Inside a pattern, semicolons separate several extensions, as in
                    ' *.jpg;*.jpeg, and the fifth pair gathers all image extensions into one
                    ' choice. Adding or removing a bar unbalances the pairs, and the WinForms file
                    ' dialog then rejects the filter with an ArgumentException.
                    Return "Bitmap Dosyaları (*.bmp)|*.bmp|Grafik takas Dosyası (*.gif)|*.gif|JPEG Dosyası (*.jpg;*.jpeg)|*.jpg;*.jpeg|Simge Dosyaları (*.ico)|*.ico|Tüm Resim Dosyaları |*.bmp;*.gif;*.jpg;*.jpeg;*.ico;*.png;*.tif|Tüm Dosyalar |*.*"
                Case 29
                    ' A save-dialog filter with three pairs and five bars. It lists one extension
                    ' per type, so *.jpeg is not offered here, while the open filter above accepts
                    ' it.
                    Return "Bitmap Dosyaları (*.bmp)|*.bmp|Grafik takas Dosyası (*.gif)|*.gif|JPEG Dosyası (*.jpg)|*.jpg"
                Case 30
                    Return "Aç"
                Case 31
                    Return "Farklı Kaydet"
                Case 32
                    Return "Yanlış resim formatı"
                Case 33
                    Return "Açma hatası"
                Case 34
                    Return "İmaj kopyalanamadı"
                Case 35
                    Return "[Düzenleme değeri boş]"
                Case 36
                    Return "Geçersiz editör değer tipi"
                Case 37
                    Return "Ad"
                Case 38
                    ' Spread over three source lines by underscore continuations. The three vbCrLf
                    ' after the question leave two blank lines before the option list, and every
                    ' option line, including the last, ends with its own vbCrLf, so the text
                    ' finishes with a line break.
                    Return "Girilen değer eksik. Düzeltmek istiyor musunuz?" + vbCrLf + vbCrLf + _
                    vbCrLf + "Evet - düzenleyiciye geri dön ve değeri düzelt" + vbCrLf + _
                    "Hayır - değeri olduğu gibi bırak" + vbCrLf + "Vazgeç - değeri önceki haline döndür" + vbCrLf
                Case 39
                    Return "Bilinmeyen resim formatı"
                Case 40
                    Return "İmaj verisi yok"
                Case 41
                    Return "Geçersiz dize uzunluğu"
                Case 42
                    Return "(Boş)"
                Case 43
                    Return "(Resim)"
                Case 44
                    Return "Özel"
                Case 45
                    Return "Web"
                Case 46
                    Return "Sistem"
                Case 47
                    ' Ids 47 to 54 return short labels kept as written, except "Geri" under 52,
                    ' and the method passes them through unchanged.
                    Return "MC"
                Case 48
                    Return "MR"
                Case 49
                    Return "MS"
                Case 50
                    Return "M+"
                Case 51
                    Return "sqrt"
                Case 52
                    Return "Geri"
                Case 53
                    Return "CE"
                Case 54
                    Return "C"
                Case 55
                    Return "Hesaplama Hatası"
                Case 56
                    Return "Sola Kaydır"
                Case 57
                    Return "Sağa Kaydır"
                Case 58
                    Return "Kapat"
                Case 59
                    Return "Pencere Listesini Göster"
                Case 60
                    ' Ids 60 to 72 are button and menu captions with access keys, such as &Evet on
                    ' E, &Hayır on H, Ke&s on s and K&opyala on o. Changing where the ampersand
                    ' sits changes which Alt combination selects the item.
                    Return "Tama&m"
                Case 61
                    Return "Va&zgeç"
                Case 62
                    Return "&Evet"
                Case 63
                    Return "&Hayır"
                Case 64
                    Return "&Durdur"
                Case 65
                    Return "&Yeniden Dene"
                Case 66
                    Return "&Gözardı Et"
                Case 67
                    Return "&Geriye"
                Case 68
                    Return "Ke&s"
                Case 69
                    Return "K&opyala"
                Case 70
                    Return "&Yapıştır"
                Case 71
                    Return "&Sil"
                Case 72
                    Return "&Tümünü Seç"
                Case 73
                    Return "Metin"
                Case 74
                    Return "Görsel"
                Case 75
                    Return "(Tümünü Seç)"
                Case 76
                    Return "Ve"
                Case 77
                    Return "Ve Değil"
                Case 78
                    Return "Veya Değil"
                Case 79
                    Return "Veya"
                Case 80
                    Return "Herhangi biri"
                Case 81
                    Return "Başlayan"
                Case 82
                    Return "Arasında"
                Case 83
                    Return "ve"
                Case 84
                    Return "İçeren"
                Case 85
                    Return "Biten"
                Case 86
                    Return "Eşit"
                Case 87
                    Return "Daha büyük"
                Case 88
                    Return "Daha büyük veya eşit"
                Case 89
                    Return "Değersiz olmayan"
                Case 90
                    Return "Değersiz olan"
                Case 91
                    Return "Boş olmayan"
                Case 92
                    Return "Boş olan"
                Case 93
                    Return "Daha küçük"
                Case 94
                    Return "Daha küçük veya eşit"
                Case 95
                    Return "Benzeyen"
                Case 96
                    Return "Hiçbiri"
                Case 97
                    Return "Arasında değil"
                Case 98
                    Return "İçermeyen"
                Case 99
                    Return "Eşit değil"
                Case 100
                    Return "Benzemeyen"
                Case 101
                    Return "<bir değer girin>"
                Case 102
                    Return "<bir parametre girin>"
                Case 103
                    Return "Yeni bir paramatre ekle..."
                Case 104
                    Return "<boş>"
                Case 105
                    Return "Şart Ekle"
                Case 106
                    Return "Grup Ekle"
                Case 107
                    Return "Tümünü Temizle"
                Case 108
                    Return "Grupu Kaldır"
                Case 109
                    Return "Bu grupa yeni bir şart ekler"
                Case 110
                    Return "Bu şartı siler"
                Case 111
                    Return "İşlemler"
                Case 112
                    Return "Bir değerle / başka bir alanın değeriyle karşılaştır"
                Case 113
                    Return "Listeye yeni bir öğe ekler"
                Case 114
                    Return "(Insert veya + tuşunu kullanın)"
                Case 115
                    Return "(Delete veya - tuşunu kullanın)"
                Case 116
                    Return "Düzenleme control"
                Case 117
                    Return "Ve"
                Case 118
                    Return "Veya"
                Case 119
                    ' Ids 119 to 138 mostly return bare operator symbols exactly as written. Some
                    ' symbols repeat under different ids, such as - under 121 and 134 and + under
                    ' 123 and 138, and each id is edited on its own.
                    Return "~"
                Case 120
                    Return "Değersiz"
                Case 121
                    Return "-"
                Case 122
                    Return "Değil"
                Case 123
                    Return "+"
                Case 124
                    Return "&"
                Case 125
                    Return "|"
                Case 126
                    Return "^"
                Case 127
                    Return "/"
                Case 128
                    Return "="
                Case 129
                    Return ">"
                Case 130
                    Return ">="
                Case 131
                    Return "<"
                Case 132
                    Return "<="
                Case 133
                    Return "Benzeyen"
                Case 134
                    Return "-"
                Case 135
                    Return "%"
                Case 136
                    Return "*"
                Case 137
                    Return "<>"
                Case 138
                    Return "+"
                Case 139
                    Return "Arasında"
                Case 140
                    Return "içinde"
                Case 141
                    Return "Değersiz değil"
                Case 142
                    Return "Benzemeyen"
                Case 143
                    Return "Iif"
                Case 144
                    Return "IsNull"
                Case 145
                    Return "Uzunluk"
                Case 146
                    Return "Küçük harf"
                Case 147
                    Return "Hiçbiri"
                Case 148
                    Return "Altdize"
                Case 149
                    Return "Trim"
                Case 150
                    Return "Büyük harf"
                Case 151
                    Return "Bu yıl olan"
                Case 152
                    Return "Bu ay olan"
                Case 153
                    Return "Bu hafta olan"
                Case 154
                    Return "Bu yıl"
                Case 155
                    Return "Bu ay"
                Case 156
                    Return "Geçen hafta"
                Case 157
                    Return "Bu hafta"
                Case 158
                    Return "Dün"
                Case 159
                    Return "Bugün"
                Case 160
                    Return "Şimdi"
                Case 161
                    Return "Yarın"
                Case 162
                    Return "Yarından sonra"
                Case 163
                    Return "Gelecek hafta"
                Case 164
                    Return "İki hafta sonra"
                Case 165
                    Return "Gelecek ay"
                Case 166
                    Return "Gelecek yıl"
                Case 167
                    Return "Bu yıldan daha sonra olan"
                Case 168
                    Return "Bu yılın sonlarında olan"
                Case 169
                    Return "Bu ayın sonlarında olan"
                Case 170
                    Return "Gelecek hafta olan"
                Case 171
                    Return "Bu haftanın sonlarında olan"
                Case 172
                    Return "Yarın olan"
                Case 173
                    Return "Bugün olan"
                Case 174
                    Return "Dün olan"
                Case 175
                    Return "Bu haftadan daha önce olan"
                Case 176
                    Return "Geçen hafta olan"
                Case 177
                    Return "Bu aydan daha önce olan"
                Case 178
                    Return "Bu yıldan daha önce olan"
                Case 179
                    Return "Bu yıldan önce olan"
                Case 180
                    Return "Özel"
                Case 181
                    Return "Özel gerekli değil"
                Case 182
                    Return "Null veya boş"
                Case 183
                    Return "Concat"
                Case 184
                    Return "Ascii"
                Case 185
                    Return "Char"
                Case 186
                    Return "To int"
                Case 187
                    Return "To long"
                Case 188
                    Return "To float"
                Case 189
                    Return "To double"
                Case 190
                    Return "To decimal"
                Case 191
                    Return "To str"
                Case 192
                    Return "Değiştir"
                Case 193
                    Return "Ters"
                Case 194
                    Return "Ekle"
                Case 195
                    Return "Char İndeksi"
                Case 196
                    Return "Sil"
                Case 197
                    Return "Abs"
                Case 198
                    Return "Sqr"
                Case 199
                    Return "Cos"
                Case 200
                    Return "Sin"
                Case 201
                    Return "Atn"
                Case 202
                    Return "Exp"
                Case 203
                    Return "Log"
                Case 204
                    Return "Rnd"
                Case 205
                    Return "Tan"
                Case 206
                    Return "Üs"
                Case 207
                    Return "İşaret"
                Case 208
                    Return "Yuvarla"
                Case 209
                    Return "Tavan"
                Case 210
                    Return "Taban"
                Case 211
                    Return "Max"
                Case 212
                    Return "Min"
                Case 213
                    Return "Acos"
                Case 214
                    Return "Asin"
                Case 215
                    Return "Atn2"
                Case 216
                    Return "Big Mul"
                Case 217
                    Return "Cosh"
                Case 218
                    Return "Log10"
                Case 219
                    Return "Sinh"
                Case 220
                    Return "Tanh"
                Case 221
                    Return "Sola yasla"
                Case 222
                    Return "Sağa yasla"
                Case 223
                    Return "Tarih farkı tick"
                Case 224
                    Return "Tarih farkı saniye"
                Case 225
                    Return "Tarih farkı milisaniye"
                Case 226
                    Return "Tarih farkı dakika"
                Case 227
                    Return "Tarih farkı saat"
                Case 228
                    Return "Tarih farkı gün"
                Case 229
                    Return "Tarih farkı ay"
                Case 230
                    Return "Tarih farkı yıl"
                Case 231
                    Return "Tarih al"
                Case 232
                    Return "Milisaniye al"
                Case 233
                    Return "Saniye al"
                Case 234
                    Return "Dakika al"
                Case 235
                    Return "Saat al"
                Case 236
                    Return "Gün al"
                Case 237
                    Return "Ay al"
                Case 238
                    Return "Yıl al"
                Case 239
                    Return "Haftanın gününü al"
                Case 240
                    Return "Yılın ayını al"
                Case 241
                    Return "Günün zamanını al"
                Case 242
                    Return "Şimdi"
                Case 243
                    Return "Şimdiki Utc"
                Case 244
                    Return "Bugün"
                Case 245
                    Return "Zaman ekle"
                Case 246
                    Return "Tick ekle"
                Case 247
                    Return "Milisaniye ekle"
                Case 248
                    Return "Saniye ekle"
                Case 249
                    Return "Dakika ekle"
                Case 250
                    Return "Saat ekle"
                Case 251
                    Return "Gün ekle"
                Case 252
                    Return "Ay ekle"
                Case 253
                    Return "Yıl ekle"
                Case 254
                    Return "Başlayan"
                Case 255
                    Return "Biten"
                Case 256
                    Return "İçeren"
                Case 257
                    ' The two placeholders locate the bad character. Formatted with 2 and 15, the
                    ' message ends "(satır 2, karakter 15)." Swapping the placeholders in a
                    ' translation would swap line and character.
                    Return "Belirtilen deyim geçersiz karakterler içeriyor (satır {0}, karakter {1})."
                Case 258
                    Return "Belirtilen deyim geçersiz."
                Case 259
                    Return "Uygula"
                Case 260
                    Return "Önizleme:"
                Case 261
                    Return "Bu kontrol saydam arka plan renklerini desteklemiyor"
                Case 262
                    ' A single string holding sixteen entries separated by | characters. The bars
                    ' act as separators, so keep their count and order unchanged when translating,
                    ' and every entry stays in its position.
                    Return "Tümünü göster|Boş göster|Tarihe göre filtrele:|Bu yıldan daha sonra|Bu yılın sonları|Bu ayın sonları|Gelecek hafta|Bu haftanın sonları|Yarın|Bugün|Dün|Bu haftanın başları|Geçen hafta|Bu ayın başları|Bu yılın başları|Bu yıldan daha önce"
                Case 263
                    Return "Tarih ve saat sabitleri"
                Case 264
                    Return "Tarih ve saat işleçleri"
                Case 265
                    ' Another bar-separated list, this one with twelve entries, two of them empty,
                    ' between Uzak and Gelecek Hafta. The last entry uses argument 0 twice: yyyy
                    ' prints the four-digit year and MMMM the full month name in the formatting
                    ' culture, joined by a comma and a space, so one date supplies both parts.
                    Return "Tümünü göster|Boş göster|Tarihe göre filtrele:|Uzak|||Gelecek Hafta|Bugün|Bu hafta|Bu ay|Daha önce|{0:yyyy}, {0:MMMM}"
                Case 266
                    Return "Fonksiyonlar"
                Case 267
                    Return "Doğru"
                Case 268
                    Return "Yanlış"
                Case 269
                    Return "Varsayılan"
                Case 270
                    Return "Dışa veriliyor"
                Case 271
                    Return "Yazdırılıyor"
                Case 272
                    Return "Belge oluşturuluyor"
                Case 273
                    Return "Vazgeç"
                Case 274
                    Return "Bekletilenleri iptal et"
                Case 275
                    Return "Veri yükleniyor"
                Case 276
                    Return "Ort"
                Case 277
                    Return "Adet"
                Case 278
                    Return "Mevcut"
                Case 279
                    Return "Max"
                Case 280
                    Return "Min"
                Case 281
                    Return "Toplam"
                Case 282
                    Return "Alan Listesi ({0})"
                Case 283
                    ' Id 283 offers XML plus an all-files pair, while 284 offers only the XML
                    ' pair, so a dialog using 284 lists no other file types.
                    Return "XML Dosyaları (*.xml)|*.xml|Tüm Dosyalar|*.*"
                Case 284
                    Return "XML Dosyaları (*.xml)|*.xml"
                Case 285
                    Return "Yerleşim Yükle"
                Case 286
                    Return "Yerleşimi Kaydet"
                Case 287
                    Return "Yakınlaştır"
                Case 288
                    Return "Tam Boyut"
                Case 289
                    Return "Sığdır"
                Case 290
                    Return "Yakınlaş"
                Case 291
                    Return "Uzaklaş"
                Case 292
                    Return "Zoom:"
                Case 293
                    ' The % after the placeholder is literal text, so formatting with 150 gives
                    ' "150%". A % multiplies a value by 100 only inside the brace as part of a
                    ' numeric format string, which is not the case here.
                    Return "{0}%"
                Case Else
                    ' Ids outside 1 to 293 return the empty string, and the base Localizer text is
                    ' not consulted.
                    res = ""
            End Select
            ' Reached only from Case Else.
            Return res
        End Function
    End Class
End Module
