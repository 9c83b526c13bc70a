' Keeps the hotel's room inventory and rates in step with a remote channel API, and pulls booking
' notifications from it into the local database. Every public call first goes through newtoken,
' which reuses the bearer token held in setting until its stored expiry passes. The save_
' functions build JSON by string concatenation and post it through SendRequest. getbooking turns
' each notification into new, rewritten or cancelled local bookings, then calls
' capnhatsophongtrong to recompute free rooms for the affected dates, which loops back into
' save_phongtrong. Option Compare Text makes the comparisons against "True" and the notification
' type names case-insensitive.
Option Compare Text
Imports System.Net
Imports Newtonsoft.Json.Linq
''' <summary>
''' The class has no fields of its own. The token, its expiry and all credentials live in setting,
''' so every instance shares them and a refresh by one is seen by all.
''' </summary>
Public Class hotellink
    ''' <summary>
    ''' Returns True when a usable token is already held or a new one was issued. It returns False
    ''' only when the server answers but its result is not True. Network or HTTP failures surface as
    ''' exceptions from GetResponse and are not caught here.
    ''' </summary>
    Public Function newtoken() As Boolean
        Dim b As Boolean = False
        ' A refresh happens only once the stored expiry is strictly earlier than frmMAIN.ngaygio.
        ' A token that expires at 10:50 is therefore still reused at exactly 10:50 and replaced at
        ' 10:51.
        If setting.ota_hansudung < frmMAIN.ngaygio Then
            Dim request As WebRequest = WebRequest.Create(New Uri(quamaychu("https://api.hotellinksolutions-staging.com/external/oAuth/token")))
            request.ContentType = "application/json"
            request.Method = "POST"
            ' The token endpoint takes HTTP Basic credentials, the user and password joined by a
            ' colon and Base64-encoded as UTF-8, rather than the bearer token that every other
            ' call here sends.
            request.Headers("Authorization") = "Basic " & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(setting.ota_user & ":" & setting.ota_pass))

            ' The request stream is opened and closed without writing anything, so the POST goes
            ' out with an empty body and all identification rides in the Authorization header.
            Dim requestStream As IO.Stream = request.GetRequestStream()
            requestStream.Close()
            Dim response As WebResponse = request.GetResponse()
            Dim dataStream As IO.Stream = response.GetResponseStream()
            Dim reader As New IO.StreamReader(dataStream)
            Dim stt As String = reader.ReadToEnd()
            reader.Close()
            dataStream.Close()

            Dim data1 As JObject = JObject.Parse(stt)
            ' The result token is converted to a string and compared. Under Option Compare Text, a
            ' JSON boolean true, read as "True", matches, and so would "true".
            If data1("result") = "True" Then
                setting.ota_token = data1("data")("access_token")
                ' The expiry is set 50 minutes after frmMAIN.ngaygio, not after the wall clock. A
                ' token issued when ngaygio reads 10:00 is kept until 10:50.
                setting.ota_hansudung = frmMAIN.ngaygio + New TimeSpan(0, 50, 0)
                ' Both values are persisted through setting.Update_dk, so a restart can reuse the
                ' token. The expiry is written as "HH:mm dd/MM/yyyy", which drops the seconds.
                setting.Update_dk(96, setting.ota_token)
                setting.Update_dk(97, setting.ota_hansudung.ToString("HH:mm dd/MM/yyyy"))
                b = True
            End If
        Else
            ' The token held in setting is still within its lifetime, so no request is made.
            b = True
        End If
        Return b
    End Function

#Region "Save data"
    ''' <summary>
    ''' Sets the number of rooms of one channel room type that can be sold over a date range. It
    ''' reports success from SendRequest. This is the only save_ function that logs its own payload
    ''' on failure.
    ''' </summary>
    Public Function save_phongtrong(ByVal tu As Date, den As Date, soluong As Integer, ByVal maloaiphongota As String) As Boolean
        ' The token is refreshed first because SendRequest puts setting.ota_token straight into
        ' the Bearer header. Its return value is not checked here.
        newtoken()
        ' Values are pasted into the JSON unescaped, so the room id and credentials must not
        ' contain double quotes or backslashes. The count goes out as a quoted string: soluong 5
        ' becomes "5". Dates use the invariant-looking yyyy-MM-dd pattern.
        Dim s As String = "{
    ""Inventories"": [
        {
            ""RoomId"": """ & maloaiphongota & """,
            ""Availabilities"": [
                {
                    ""DateRange"": {
                        ""From"": """ & tu.ToString("yyyy-MM-dd") & """,
                        ""To"": """ & den.ToString("yyyy-MM-dd") & """
                    },
                    ""Quantity"": """ & soluong & """,
                    ""Action"": ""Set""
                }
            ]
        }
    ],
    ""Credential"": {
        ""HotelId"": """ & setting.ota_hotelid & """,
        ""HotelAuthenticationChannelKey"": """ & setting.ota_hotelauthkey & """
    },
    ""Lang"": ""en""
}"
        Dim b As Boolean = SendRequest("https://api.hotellinksolutions-staging.com/external/pms/saveInventory", s)
        ' The auth key is masked as *** before logging. The empty-key check comes first because
        ' String.Replace throws when the text to replace is empty.
        If b = False Then ghilog(If(String.IsNullOrEmpty(setting.ota_hotelauthkey), s, s.Replace(setting.ota_hotelauthkey, "***")))
        Return b
    End Function

    ''' <summary>
    ''' Sets the fixed nightly price for one rate plan of a room type over a date range. Despite its
    ''' name, soluong carries the price, sent as a VND FIXED_AMOUNT. The body goes to the same
    ''' saveInventory endpoint as the availability calls.
    ''' </summary>
    Public Function save_gia1dem(ByVal tu As Date, den As Date, soluong As Integer, ByVal maloaiphongota As String, rateplanid As String) As Boolean
        newtoken()
        Dim s As String = "{
    ""Inventories"": [
        {
            ""RoomId"": """ & maloaiphongota & """,
    ""RatePackages"": [
				{
                    ""RatePlanId"": """ & rateplanid & """,
                    ""Rate"": {
                        ""Amount"": {
                            ""Type"": ""FIXED_AMOUNT"",
                            ""Value"": """ & soluong & """,
                            ""Currency"": ""VND""
                        },
                        ""Action"": ""Set""
                    },
                    ""DateRange"": {
                        ""From"": """ & tu.ToString("yyyy-MM-dd") & """,
                        ""To"": """ & den.ToString("yyyy-MM-dd") & """
                    }
                }
            ]      
          }
    ],
    ""Credential"": {
        ""HotelId"": """ & setting.ota_hotelid & """,
        ""HotelAuthenticationChannelKey"": """ & setting.ota_hotelauthkey & """
    },
    ""Lang"": ""en""
}"
        Return SendRequest("https://api.hotellinksolutions-staging.com/external/pms/saveInventory", s)
    End Function
    ''' <summary>
    ''' Same shape as save_gia1dem, but the price goes in ExtraAdultRate, the per-night charge for
    ''' an extra adult. soluong is the VND amount.
    ''' </summary>
    Public Function save_giathemnguoilon(ByVal tu As Date, den As Date, soluong As Integer, ByVal maloaiphongota As String, rateplanid As String) As Boolean
        newtoken()
        Dim s As String = "{
    ""Inventories"": [
        {
            ""RoomId"": """ & maloaiphongota & """,
    ""RatePackages"": [
				{
                    ""RatePlanId"": """ & rateplanid & """,
                    ""ExtraAdultRate"": {
                        ""Amount"": {
                            ""Type"": ""FIXED_AMOUNT"",
                            ""Value"": """ & soluong & """,
                            ""Currency"": ""VND""
                        },
                        ""Action"": ""Set""
                    },
                    ""DateRange"": {
                        ""From"": """ & tu.ToString("yyyy-MM-dd") & """,
                        ""To"": """ & den.ToString("yyyy-MM-dd") & """
                    }
                }
            ]   
          }
    ],
    ""Credential"": {
        ""HotelId"": """ & setting.ota_hotelid & """,
        ""HotelAuthenticationChannelKey"": """ & setting.ota_hotelauthkey & """
    },
    ""Lang"": ""en""
}"
        Return SendRequest("https://api.hotellinksolutions-staging.com/external/pms/saveInventory", s)
    End Function
    ''' <summary>
    ''' Same shape as save_gia1dem, but the price goes in ExtraChildRate, the per-night charge for
    ''' an extra child. soluong is the VND amount.
    ''' </summary>
    Public Function save_giathemtreem(ByVal tu As Date, den As Date, soluong As Integer, ByVal maloaiphongota As String, ByVal rateplanid As String) As Boolean
        newtoken()
        Dim s As String = "{
    ""Inventories"": [
        {
            ""RoomId"": """ & maloaiphongota & """,
    ""RatePackages"": [
				{
                    ""RatePlanId"": """ & rateplanid & """,
                    ""ExtraChildRate"": {
                        ""Amount"": {
                            ""Type"": ""FIXED_AMOUNT"",
                            ""Value"": """ & soluong & """,
                            ""Currency"": ""VND""
                        },
                        ""Action"": ""Set""
                    },
                    ""DateRange"": {
                        ""From"": """ & tu.ToString("yyyy-MM-dd") & """,
                        ""To"": """ & den.ToString("yyyy-MM-dd") & """
                    }
                }
            ]   
          }
    ],
    ""Credential"": {
        ""HotelId"": """ & setting.ota_hotelid & """,
        ""HotelAuthenticationChannelKey"": """ & setting.ota_hotelauthkey & """
    },
    ""Lang"": ""en""
}"
        Return SendRequest("https://api.hotellinksolutions-staging.com/external/pms/saveInventory", s)
    End Function

    ''' <summary>
    ''' Sends a minimum-stay rule for one rate plan over a date range. soluong is posted as the
    ''' quoted MinNights value, with no Amount or Action block.
    ''' </summary>
    Public Function save_sodemtoithieu(ByVal tu As Date, den As Date, soluong As Integer, ByVal maloaiphongota As String, ByVal rateplanid As String) As Boolean
        newtoken()
        Dim s As String = "{
    ""Inventories"": [
        {
            ""RoomId"": """ & maloaiphongota & """,
    ""RatePackages"": [
				{
                    ""RatePlanId"": """ & rateplanid & """,
                    ""MinNights"": """ & soluong & """,
                    ""DateRange"": {
                        ""From"": """ & tu.ToString("yyyy-MM-dd") & """,
                        ""To"": """ & den.ToString("yyyy-MM-dd") & """
                    }
                }
            ]   
          }
    ],
    ""Credential"": {
        ""HotelId"": """ & setting.ota_hotelid & """,
        ""HotelAuthenticationChannelKey"": """ & setting.ota_hotelauthkey & """
    },
    ""Lang"": ""en""
}"
        Return SendRequest("https://api.hotellinksolutions-staging.com/external/pms/saveInventory", s)
    End Function
    ''' <summary>
    ''' Sends a maximum-stay rule for one rate plan over a date range. soluong is posted as the
    ''' quoted MaxNights value.
    ''' </summary>
    Public Function save_sodemtoida(ByVal tu As Date, den As Date, soluong As Integer, ByVal maloaiphongota As String, ByVal rateplanid As String) As Boolean
        newtoken()
        Dim s As String = "{
    ""Inventories"": [
        {
            ""RoomId"": """ & maloaiphongota & """,
    ""RatePackages"": [
				{
                    ""RatePlanId"": """ & rateplanid & """,
                    ""MaxNights"": """ & soluong & """,
                    ""DateRange"": {
                        ""From"": """ & tu.ToString("yyyy-MM-dd") & """,
                        ""To"": """ & den.ToString("yyyy-MM-dd") & """
                    }
                }
            ]   
          }
    ],
    ""Credential"": {
        ""HotelId"": """ & setting.ota_hotelid & """,
        ""HotelAuthenticationChannelKey"": """ & setting.ota_hotelauthkey & """
    },
    ""Lang"": ""en""
}"
        Return SendRequest("https://api.hotellinksolutions-staging.com/external/pms/saveInventory", s)
    End Function
    ''' <summary>
    ''' Posts soluong as the quoted CloseToArrival value for one rate plan over a date range. The
    ''' caller decides which number to send. Nothing here restricts it to 0 or 1.
    ''' </summary>
    Public Function save_cta(ByVal tu As Date, den As Date, soluong As Integer, ByVal maloaiphongota As String, rateplanid As String) As Boolean
        newtoken()
        Dim s As String = "{
    ""Inventories"": [
        {
            ""RoomId"": """ & maloaiphongota & """,
    ""RatePackages"": [
				{
                    ""RatePlanId"": """ & rateplanid & """,
                    ""CloseToArrival"": """ & soluong & """,
                    ""DateRange"": {
                        ""From"": """ & tu.ToString("yyyy-MM-dd") & """,
                        ""To"": """ & den.ToString("yyyy-MM-dd") & """
                    }
                }
            ]   
          }
    ],
    ""Credential"": {
        ""HotelId"": """ & setting.ota_hotelid & """,
        ""HotelAuthenticationChannelKey"": """ & setting.ota_hotelauthkey & """
    },
    ""Lang"": ""en""
}"
        Return SendRequest("https://api.hotellinksolutions-staging.com/external/pms/saveInventory", s)
    End Function
    ''' <summary>
    ''' Posts soluong as the quoted CloseToDeparture value for one rate plan over a date range,
    ''' built the same way as save_cta.
    ''' </summary>
    Public Function save_ctd(ByVal tu As Date, den As Date, soluong As Integer, ByVal maloaiphongota As String, ByVal rateplanid As String) As Boolean
        newtoken()
        Dim s As String = "{
    ""Inventories"": [
        {
            ""RoomId"": """ & maloaiphongota & """,
    ""RatePackages"": [
				{
                    ""RatePlanId"": """ & rateplanid & """,
                    ""CloseToDeparture"": """ & soluong & """,
                    ""DateRange"": {
                        ""From"": """ & tu.ToString("yyyy-MM-dd") & """,
                        ""To"": """ & den.ToString("yyyy-MM-dd") & """
                    }
                }
            ]   
          }
    ],
    ""Credential"": {
        ""HotelId"": """ & setting.ota_hotelid & """,
        ""HotelAuthenticationChannelKey"": """ & setting.ota_hotelauthkey & """
    },
    ""Lang"": ""en""
}"
        Return SendRequest("https://api.hotellinksolutions-staging.com/external/pms/saveInventory", s)
    End Function
    ''' <summary>
    ''' Posts soluong as the quoted StopSell value for one rate plan over a date range, built the
    ''' same way as save_cta.
    ''' </summary>
    Public Function save_stopsell(ByVal tu As Date, den As Date, soluong As Integer, ByVal maloaiphongota As String, ByVal rateplanid As String) As Boolean
        newtoken()
        Dim s As String = "{
    ""Inventories"": [
        {
            ""RoomId"": """ & maloaiphongota & """,
    ""RatePackages"": [
				{
                    ""RatePlanId"": """ & rateplanid & """,
                    ""StopSell"": """ & soluong & """,
                    ""DateRange"": {
                        ""From"": """ & tu.ToString("yyyy-MM-dd") & """,
                        ""To"": """ & den.ToString("yyyy-MM-dd") & """
                    }
                }
            ]   
          }
    ],
    ""Credential"": {
        ""HotelId"": """ & setting.ota_hotelid & """,
        ""HotelAuthenticationChannelKey"": """ & setting.ota_hotelauthkey & """
    },
    ""Lang"": ""en""
}"
        Return SendRequest("https://api.hotellinksolutions-staging.com/external/pms/saveInventory", s)
    End Function
    ''' <summary>
    ''' Sets ReleasePeriod on the room-type Availabilities block, as save_phongtrong does for
    ''' Quantity. It is tied to the room type, not to a rate plan, so it takes no rateplanid.
    ''' </summary>
    Public Function save_ReleasePeriod(ByVal tu As Date, den As Date, soluong As Integer, ByVal maloaiphongota As String) As Boolean
        newtoken()
        Dim s As String = "{
    ""Inventories"": [
        {
            ""RoomId"": """ & maloaiphongota & """,
            ""Availabilities"": [
                {
                    ""DateRange"": {
                        ""From"": """ & tu.ToString("yyyy-MM-dd") & """,
                        ""To"": """ & den.ToString("yyyy-MM-dd") & """
                    },
                    ""ReleasePeriod"": """ & soluong & """,
                    ""Action"": ""Set""
                }
            ]
        }
    ],
    ""Credential"": {
        ""HotelId"": """ & setting.ota_hotelid & """,
        ""HotelAuthenticationChannelKey"": """ & setting.ota_hotelauthkey & """
    },
    ""Lang"": ""en""
}"
        Return SendRequest("https://api.hotellinksolutions-staging.com/external/pms/saveInventory", s)
    End Function
#End Region
    ''' <summary>
    ''' Fetches recent booking notifications and applies each one to the local tables. The New,
    ''' Modified and Cancelled types each have their own branch. After every booking, including
    ''' types matched by no Case, it posts a readNotification acknowledgement for that BookingId.
    ''' </summary>
    Public Sub getbooking()

        newtoken()

        'chuẩn bị data
        Dim json As String = "{
	""StartDate"": """ + frmMAIN.ngaygio.Date.AddDays(-7).ToString("yyyy-MM-dd") + """,
	""EndDate"" : """ + frmMAIN.ngaygio.Date.AddDays(1).ToString("yyyy-MM-dd") + """,
    ""Credential"": {
        ""HotelId"": """ & setting.ota_hotelid & """,
        ""HotelAuthenticationChannelKey"": """ & setting.ota_hotelauthkey & """
    },
    ""Lang"": ""en""
}"
        Dim request As WebRequest = WebRequest.Create(New Uri(quamaychu("https://api.hotellinksolutions-staging.com/external/pms/getBookings")))
        request.ContentType = "application/json"
        request.Method = "POST"
        ' ContentLength must be the UTF-8 byte count, not the character count, because the bytes
        ' written next must match it exactly.
        Dim byteArray As Byte() = Text.Encoding.UTF8.GetBytes(json)
        request.ContentLength = byteArray.Length
        request.Headers("Authorization") = "Bearer " & setting.ota_token
        Dim requestStream As IO.Stream = request.GetRequestStream()
        requestStream.Write(byteArray, 0, byteArray.Length)
        requestStream.Close()
        Dim response As WebResponse = request.GetResponse()
        Dim dataStream As IO.Stream = response.GetResponseStream()
        Dim reader As New IO.StreamReader(dataStream)
        Dim stt As String = reader.ReadToEnd()
        reader.Close()
        dataStream.Close()
        ' The full raw response is logged before parsing, so even a body that fails JObject.Parse
        ' is recorded.
        ghilog(stt)
        Dim data1 As JObject = JObject.Parse(stt)
        If data1("result") = "True" Then
            ' The loop bound is the count of the Bookings array. An empty array skips the loop,
            ' and no acknowledgement is sent.
            For i = 0 To data1("data")("Bookings").Count - 1
                Dim type As JToken = data1("data")("Bookings")(i)("NotificationType")
                ' The booking's BookingId is kept as a JToken and reused in several places: as the
                ' guest's first constructor argument, as the booking reference on datphong, as the
                ' key for kiemtra_mabooking lookups, and in the acknowledgement.
                Dim dem As JToken = data1("data")("Bookings")(i)("BookingId")
                Select Case type
                    Case "New"
                        ' The full name is Title, FirstName and LastName joined by single spaces.
                        ' A missing title still leaves a leading space.
                        Dim hoten As String = data1("data")("Bookings")(i)("Guests")("Title").ToString() & " " & data1("data")("Bookings")(i)("Guests")("FirstName").ToString() & " " & data1("data")("Bookings")(i)("Guests")("LastName").ToString()
                        Dim email As String = data1("data")("Bookings")(i)("Guests")("Email")
                        Dim dienthoai As String = data1("data")("Bookings")(i)("Guests")("Phone")
                        Dim diachi As String = data1("data")("Bookings")(i)("Guests")("Address")
                        Dim thanhpho As String = data1("data")("Bookings")(i)("Guests")("City")
                        Dim tinhbang As String = data1("data")("Bookings")(i)("Guests")("State")
                        Dim maposte As String = data1("data")("Bookings")(i)("Guests")("PostalCode")
                        Dim quocgia As String = data1("data")("Bookings")(i)("Guests")("Country")
                        Dim khach As New khach(dem, hoten, email, dienthoai, diachi, thanhpho, tinhbang, maposte, quocgia)
                        khach.Insert()
                        ' The constructor gets placeholder values, Date.Now and empty strings. The
                        ' fields that matter are then overwritten from the notification before
                        ' Insert.
                        Dim datphong As New datphong(0, khach.makhach, Date.Now, "", "", Date.Now, Date.Now, "", dem, "", "", "", 0, 0, 0, 0)
                        datphong.thoigian = data1("data")("Bookings")(i)("BookingDate")
                        ' Dates must be exactly yyyy-MM-dd or ParseExact throws. Check-in is set
                        ' to 14:00 and check-out to 12:00, so a stay from day D to D+2 runs from D
                        ' 14:00 to D+2 12:00.
                        datphong.batdau = Date.ParseExact(data1("data")("Bookings")(i)("CheckIn"), "yyyy-MM-dd", Nothing).Date + New TimeSpan(14, 0, 0)
                        datphong.ketthuc = Date.ParseExact(data1("data")("Bookings")(i)("CheckOut"), "yyyy-MM-dd", Nothing).Date + New TimeSpan(12, 0, 0)
                        datphong.nguon = data1("data")("Bookings")(i)("BookingSource")("Name")
                        ' VB strings have no escape sequences, so "\n" is stored as a backslash
                        ' and an n, not a line break. The first BookingExtras amount is shown
                        ' when there is one, and left blank otherwise.
                        datphong.ghichu = "bookingstatus :" & data1("data")("Bookings")(i)("BookingStatus").ToString() & "\n BookingExtras :" & If(data1("data")("Bookings")(i)("BookingExtras").Count > 0, data1("data")("Bookings")(i)("BookingExtras")(0)("Amount").ToString(), "") & "\n Amount :" & data1("data")("Bookings")(i)("Amount").ToString() & "\n TaxFee :" & data1("data")("Bookings")(i)("TaxFee").ToString() & "\n TaxFeeOnArrival :" & data1("data")("Bookings")(i)("TaxFeeOnArrival").ToString() & "\n Discount :" & data1("data")("Bookings")(i)("Discount").ToString() & "\n Amount :" & data1("data")("Bookings")(i)("Amount").ToString() & "\n AdditionalComments :" & data1("data")("Bookings")(i)("AdditionalComments").ToString() & "\n PayAtHotel :" & data1("data")("Bookings")(i)("PayAtHotel").ToString() & "\n "
                        ' A local booking number comes from datphong.taoma and must be set before
                        ' Insert. The room lines and nightly rates below are keyed by it.
                        datphong.madatphong = MELVITRO.datphong.taoma()
                        datphong.Insert()
                        For j = 0 To data1("data")("Bookings")(i)("Rooms").Count - 1
                            Dim maloaiphongota As JToken = data1("data")("Bookings")(i)("Rooms")(j)("RoomId")
                            ' The channel RoomId is mapped to a local room type through
                            ' ota_loaiphong. The CInt calls below throw if the mapping returns
                            ' something non-numeric.
                            Dim maloaiphong As String = ota_loaiphong.return_maloaiphong(maloaiphongota)
                            Dim soluong As JToken = data1("data")("Bookings")(i)("Rooms")(j)("Quantity")
                            Dim gia As JToken = data1("data")("Bookings")(i)("Rooms")(j)("Amount")
                            ' Guest counts add the base and extra figures. Adults 2 with
                            ' ExtraAdults 1 gives nguoi 3. strtoint is applied to each value after
                            ' converting it to a string.
                            Dim nguoi As Integer = strtoint(CType(data1("data")("Bookings")(i)("Rooms")(j)("ExtraAdults"), String)) + strtoint(CType(data1("data")("Bookings")(i)("Rooms")(j)("Adults"), String))
                            Dim tre As Integer = strtoint(CType(data1("data")("Bookings")(i)("Rooms")(j)("ExtraChildren"), String)) + strtoint(CType(data1("data")("Bookings")(i)("Rooms")(j)("Children"), String))
                            Dim phong As New loaiphong(CInt(maloaiphong))
                            Dim thuephong As New datloaiphong(datphong.madatphong, CInt(maloaiphong), soluong, 7, gia, datphong.batdau, datphong.ketthuc, phong.chuoigia, 0, nguoi, tre)
                            Dim rateplan As JToken = data1("data")("Bookings")(i)("Rooms")(j)("RatePlanId")
                            ' Two Rooms entries of the same room type in one booking share one
                            ' datloaiphong row. The second only updates its quantity, and its
                            ' nightly rates are not stored.
                            If datloaiphong.kiemtra(datphong.madatphong, CInt(maloaiphong)) Then
                                thuephong.Update_soluong(datphong.madatphong, CInt(maloaiphong), soluong)
                            Else
                                thuephong.Insert()
                                ' Each RatePerNights entry is stored as one ota_banggia row. The
                                ' row carries the booking number, room type, rate plan, the parsed
                                ' night date and that night's rate.
                                For k = 0 To data1("data")("Bookings")(i)("Rooms")(j)("RoomRate")("RatePerNights").Count - 1
                                    Dim banggia As JToken = data1("data")("Bookings")(i)("Rooms")(j)("RoomRate")("RatePerNights")(k)("Rate")
                                    Dim ngay As Date = Date.ParseExact(data1("data")("Bookings")(i)("Rooms")(j)("RoomRate")("RatePerNights")(k)("Date"), "yyyy-MM-dd", Nothing)
                                    ota_banggia.Insert(CStr(datphong.madatphong), datphong.madatphong, CInt(maloaiphong), rateplan, ngay, banggia)
                                Next
                            End If
                            ' After each room line, free-room counts for that room type and stay
                            ' are recomputed and pushed back to the channel.
                            capnhatsophongtrong(maloaiphongota, maloaiphong, thuephong.batdau, thuephong.ketthuc, rateplan)
                        Next
                    Case "Modified"
                        ' kiemtra_mabooking returns 0 when no local booking carries this
                        ' BookingId. A modification of an unknown booking is then recorded in
                        ' full, the same way as New.
                        Dim ma As Integer = datphong.kiemtra_mabooking(dem)
                        If ma = 0 Then
                            Dim hoten As String = data1("data")("Bookings")(i)("Guests")("Title").ToString() & " " & data1("data")("Bookings")(i)("Guests")("FirstName").ToString() & " " & data1("data")("Bookings")(i)("Guests")("LastName").ToString()
                            Dim email As String = data1("data")("Bookings")(i)("Guests")("Email")
                            Dim dienthoai As String = data1("data")("Bookings")(i)("Guests")("Phone")
                            Dim diachi As String = data1("data")("Bookings")(i)("Guests")("Address")
                            Dim thanhpho As String = data1("data")("Bookings")(i)("Guests")("City")
                            Dim tinhbang As String = data1("data")("Bookings")(i)("Guests")("State")
                            Dim maposte As String = data1("data")("Bookings")(i)("Guests")("PostalCode")
                            Dim quocgia As String = data1("data")("Bookings")(i)("Guests")("Country")
                            Dim khach As New khach(dem, hoten, email, dienthoai, diachi, thanhpho, tinhbang, maposte, quocgia)
                            khach.Insert()
                            Dim datphong As New datphong(0, khach.makhach, Date.Now, "", "", Date.Now, Date.Now, "", dem, "", "", "", 0, 0, 0, 0)
                            datphong.thoigian = data1("data")("Bookings")(i)("BookingDate")
                            datphong.batdau = Date.ParseExact(data1("data")("Bookings")(i)("CheckIn"), "yyyy-MM-dd", Nothing).Date + New TimeSpan(14, 0, 0)
                            datphong.ketthuc = Date.ParseExact(data1("data")("Bookings")(i)("CheckOut"), "yyyy-MM-dd", Nothing).Date + New TimeSpan(12, 0, 0)
                            datphong.nguon = data1("data")("Bookings")(i)("BookingSource")("Name")
                            datphong.ghichu = data1("data")("Bookings")(i)("BookingStatus")

                            datphong.ghichu = "bookingstatus :" & data1("data")("Bookings")(i)("BookingStatus").ToString() & "\n BookingExtras :" & If(data1("data")("Bookings")(i)("BookingExtras").Count > 0, data1("data")("Bookings")(i)("BookingExtras")(0)("Amount").ToString(), "") & "\n Amount :" & data1("data")("Bookings")(i)("Amount").ToString() & "\n TaxFee :" & data1("data")("Bookings")(i)("TaxFee").ToString() & "\n TaxFeeOnArrival :" & data1("data")("Bookings")(i)("TaxFeeOnArrival").ToString() & "\n Discount :" & data1("data")("Bookings")(i)("Discount").ToString() & "\n Amount :" & data1("data")("Bookings")(i)("Amount").ToString() & "\n AdditionalComments :" & data1("data")("Bookings")(i)("AdditionalComments").ToString() & "\n PayAtHotel :" & data1("data")("Bookings")(i)("PayAtHotel").ToString() & "\n "
                            datphong.madatphong = MELVITRO.datphong.taoma()
                            datphong.Insert()
                            For j = 0 To data1("data")("Bookings")(i)("Rooms").Count - 1
                                Dim maloaiphongota As JToken = data1("data")("Bookings")(i)("Rooms")(j)("RoomId")
                                Dim maloaiphong As String = ota_loaiphong.return_maloaiphong(maloaiphongota)
                                Dim soluong As JToken = data1("data")("Bookings")(i)("Rooms")(j)("Quantity")
                                Dim gia As JToken = data1("data")("Bookings")(i)("Rooms")(j)("Amount")
                                Dim nguoi As Integer = strtoint(CType(data1("data")("Bookings")(i)("Rooms")(j)("ExtraAdults"), String)) + strtoint(CType(data1("data")("Bookings")(i)("Rooms")(j)("Adults"), String))
                                Dim tre As Integer = strtoint(CType(data1("data")("Bookings")(i)("Rooms")(j)("ExtraChildren"), String)) + strtoint(CType(data1("data")("Bookings")(i)("Rooms")(j)("Children"), String))
                                Dim phong As New loaiphong(CInt(maloaiphong))
                                Dim thuephong As New datloaiphong(datphong.madatphong, CInt(maloaiphong), soluong, 7, gia, datphong.batdau, datphong.ketthuc, phong.chuoigia, 0, nguoi, tre)
                                Dim rateplan As JToken = data1("data")("Bookings")(i)("Rooms")(j)("RatePlanId")
                                If datloaiphong.kiemtra(datphong.madatphong, CInt(maloaiphong)) Then
                                    thuephong.Update_soluong(datphong.madatphong, CInt(maloaiphong), soluong)
                                Else
                                    thuephong.Insert()
                                    For k = 0 To data1("data")("Bookings")(i)("Rooms")(j)("RoomRate")("RatePerNights").Count - 1
                                        Dim banggia As JToken = data1("data")("Bookings")(i)("Rooms")(j)("RoomRate")("RatePerNights")(k)("Rate")
                                        Dim ngay As Date = Date.ParseExact(data1("data")("Bookings")(i)("Rooms")(j)("RoomRate")("RatePerNights")(k)("Date"), "yyyy-MM-dd", Nothing)
                                        ota_banggia.Insert(CStr(datphong.madatphong), datphong.madatphong, CInt(maloaiphong), rateplan, ngay, banggia)
                                    Next
                                End If
                                capnhatsophongtrong(maloaiphongota, maloaiphong, thuephong.batdau, thuephong.ketthuc, rateplan)
                            Next
                        Else
                            ' The existing booking is reloaded by its local number so that the
                            ' guest id in makh can be reused. The guest row is then updated in
                            ' place rather than duplicated.
                            Dim datphong As New datphong(ma)
                            Dim hoten As String = data1("data")("Bookings")(i)("Guests")("Title").ToString() & " " & data1("data")("Bookings")(i)("Guests")("FirstName").ToString() & " " & data1("data")("Bookings")(i)("Guests")("LastName").ToString()
                            Dim email As String = data1("data")("Bookings")(i)("Guests")("Email")
                            Dim dienthoai As String = data1("data")("Bookings")(i)("Guests")("Phone")
                            Dim diachi As String = data1("data")("Bookings")(i)("Guests")("Address")
                            Dim thanhpho As String = data1("data")("Bookings")(i)("Guests")("City")
                            Dim tinhbang As String = data1("data")("Bookings")(i)("Guests")("State")
                            Dim maposte As String = data1("data")("Bookings")(i)("Guests")("PostalCode")
                            Dim quocgia As String = data1("data")("Bookings")(i)("Guests")("Country")
                            Dim khach As New khach(dem, hoten, email, dienthoai, diachi, thanhpho, tinhbang, maposte, quocgia)
                            khach.makhach = datphong.makh
                            khach.Update()
                            Dim datphong1 As New datphong(0, khach.makhach, Date.Now, "", "", Date.Now, Date.Now, "", dem, "", "", "", 0, 0, 0, 0)
                            datphong.thoigian = data1("data")("Bookings")(i)("BookingDate")
                            datphong.ghichu = data1("data")("Bookings")(i)("BookingStatus")
                            datphong.batdau = Date.ParseExact(data1("data")("Bookings")(i)("CheckIn"), "yyyy-MM-dd", Nothing).Date + New TimeSpan(14, 0, 0)
                            datphong.ketthuc = Date.ParseExact(data1("data")("Bookings")(i)("CheckOut"), "yyyy-MM-dd", Nothing).Date + New TimeSpan(12, 0, 0)
                            datphong.nguon = data1("data")("Bookings")(i)("BookingSource")("Name")
                            datphong.ghichu = data1("data")("Bookings")(i)("BookingStatus")

                            ' The note is rebuilt from the current notification, so it reflects
                            ' the modified amounts rather than the original ones.
                            datphong.ghichu = "bookingstatus :" & data1("data")("Bookings")(i)("BookingStatus").ToString() & "\n BookingExtras :" & If(data1("data")("Bookings")(i)("BookingExtras").Count > 0, data1("data")("Bookings")(i)("BookingExtras")(0)("Amount").ToString(), "") & "\n Amount :" & data1("data")("Bookings")(i)("Amount").ToString() & "\n TaxFee :" & data1("data")("Bookings")(i)("TaxFee").ToString() & "\n TaxFeeOnArrival :" & data1("data")("Bookings")(i)("TaxFeeOnArrival").ToString() & "\n Discount :" & data1("data")("Bookings")(i)("Discount").ToString() & "\n Amount :" & data1("data")("Bookings")(i)("Amount").ToString() & "\n AdditionalComments :" & data1("data")("Bookings")(i)("AdditionalComments").ToString() & "\n PayAtHotel :" & data1("data")("Bookings")(i)("PayAtHotel").ToString() & "\n "

                            datphong.madatphong = ma
                            datphong.Update()
                            ' The old room lines are captured before they are deleted. The loop
                            ' after the rebuild needs their room types and dates to free up nights
                            ' the changed booking no longer uses.
                            Dim dtcu As DataTable = db.filltb("select * from datloaiphong where madatphong = @str", CStr(ma))
                            ' The room lines and nightly rates are deleted and then fully
                            ' reinserted from the notification. This avoids merging old and new
                            ' lines.
                            datloaiphong.Delete(ma)
                            ota_banggia.Delete(ma)

                            ' Because the old lines were just deleted, kiemtra normally finds
                            ' nothing on the first entry of each room type. Only repeated room
                            ' types within this notification take the Update_soluong path.
                            For j = 0 To data1("data")("Bookings")(i)("Rooms").Count - 1
                                Dim maloaiphongota As JToken = data1("data")("Bookings")(i)("Rooms")(j)("RoomId")
                                Dim maloaiphong As String = ota_loaiphong.return_maloaiphong(maloaiphongota)
                                Dim soluong As JToken = data1("data")("Bookings")(i)("Rooms")(j)("Quantity")
                                Dim gia As JToken = data1("data")("Bookings")(i)("Rooms")(j)("Amount")
                                Dim nguoi As Integer = strtoint(CType(data1("data")("Bookings")(i)("Rooms")(j)("ExtraAdults"), String)) + strtoint(CType(data1("data")("Bookings")(i)("Rooms")(j)("Adults"), String))
                                Dim tre As Integer = strtoint(CType(data1("data")("Bookings")(i)("Rooms")(j)("ExtraChildren"), String)) + strtoint(CType(data1("data")("Bookings")(i)("Rooms")(j)("Children"), String))
                                Dim phong As New loaiphong(CInt(maloaiphong))
                                Dim thuephong As New datloaiphong(datphong.madatphong, CInt(maloaiphong), soluong, 7, gia, datphong.batdau, datphong.ketthuc, phong.chuoigia, 0, nguoi, tre)
                                Dim rateplan As JToken = data1("data")("Bookings")(i)("Rooms")(j)("RatePlanId")
                                If datloaiphong.kiemtra(datphong.madatphong, CInt(maloaiphong)) Then
                                    thuephong.Update_soluong(datphong.madatphong, CInt(maloaiphong), soluong)
                                Else
                                    thuephong.Insert()
                                    For k = 0 To data1("data")("Bookings")(i)("Rooms")(j)("RoomRate")("RatePerNights").Count - 1
                                        Dim banggia As JToken = data1("data")("Bookings")(i)("Rooms")(j)("RoomRate")("RatePerNights")(k)("Rate")
                                        Dim ngay As Date = Date.ParseExact(data1("data")("Bookings")(i)("Rooms")(j)("RoomRate")("RatePerNights")(k)("Date"), "yyyy-MM-dd", Nothing)
                                        ota_banggia.Insert(CStr(datphong.madatphong), datphong.madatphong, CInt(maloaiphong), rateplan, ngay, banggia)
                                    Next
                                End If
                                capnhatsophongtrong(maloaiphongota, maloaiphong, thuephong.batdau, thuephong.ketthuc, rateplan)
                            Next
                            ' Availability is recomputed for every old line as well. A stay
                            ' shortened from three nights to two then has its third night counted
                            ' as free again on the channel.
                            For k = 0 To dtcu.Rows.Count - 1
                                Dim maloaiphongcu As Object = dtcu.Rows(k)("maloaiphong")
                                Dim maloaiphongotacu As String = ota_loaiphong.return_maloaiphongota(maloaiphongcu)
                                ' The old lines carry no rate plan, so one is looked up from the
                                ' channel room type through ota_rateplan.return_rateplan.
                                capnhatsophongtrong(maloaiphongotacu, maloaiphongcu, CType(dtcu.Rows(k)("batdau"), Date), CType(dtcu.Rows(k)("ketthuc"), Date), ota_rateplan.return_rateplan(maloaiphongotacu))
                            Next
                        End If
                    Case "Cancelled"
                        Dim ma As Integer = datphong.kiemtra_mabooking(dem)
                        ' The booking's room lines are read before the deletes below. Their dates
                        ' and room types are needed afterwards to push the freed rooms back to the
                        ' channel.
                        Dim dt As DataTable = db.filltb("select * from datloaiphong where madatphong = " & ma)
                        ' Local records are removed or marked only when the BookingId is known.
                        ' The booking row itself is kept, with its note set to "Cancelled".
                        If ma > 0 Then
                            thuephong.Delete_madatphong(ma)
                            datloaiphong.Delete(ma)
                            datphong.Update_ghichu(ma, "Cancelled")
                            ota_banggia.Delete(ma)
                        End If
                        ' Each cancelled line triggers a recount over its own stay. The rate plan
                        ' again comes from the channel room type, because the stored line has
                        ' none.
                        If dt.Rows.Count > 0 Then
                            For k = 0 To dt.Rows.Count - 1
                                Dim maloaiphong As Object = dt.Rows(k)("maloaiphong")
                                Dim maloaiphongota As String = ota_loaiphong.return_maloaiphongota(maloaiphong)
                                Dim date1 As Date = CType(dt.Rows(k)("batdau"), Date)
                                Dim date2 As Date = CType(dt.Rows(k)("ketthuc"), Date)
                                Dim rateplan As String = ota_rateplan.return_rateplan(maloaiphongota)
                                capnhatsophongtrong(maloaiphongota, maloaiphong, date1, date2, rateplan)
                            Next
                        End If

                End Select


                ' The acknowledgement lists only this booking's id. It is built and sent at the
                ' end of each iteration, whatever the notification type was.
                Dim json1 As String = "{
                                ""Bookings"":[""" & dem.ToString() & """],
                                ""Credential"": {
                                    ""HotelId"": """ & setting.ota_hotelid & """,
                                    ""HotelAuthenticationChannelKey"": """ & setting.ota_hotelauthkey & """
                                },
                                ""Lang"": ""en""
                            }"
                ' The result of the acknowledgement is not checked. A failure shows SendRequest's
                ' message box and log entry, and the loop moves on to the next booking.
                SendRequest("https://api.hotellinksolutions-staging.com/external/pms/readNotification", json1)
            Next
        Else
            ' The whole batch is rejected when result is not True. The user sees a generic error
            ' and the raw response is logged again.
            MsgBox("Lỗi")
            ghilog(stt)
        End If
    End Sub

    ''' <summary>
    ''' Recomputes free rooms for one local room type between two dates and pushes each resulting
    ''' range to the channel. It records a range locally only after the channel accepts it.
    ''' </summary>
    Private Sub capnhatsophongtrong(ByVal maloaiphongota As String, ByVal maloaiphong As String, ByVal date1 As Date, ByVal date2 As Date, ByVal rateplan As String)

        ' The rows returned use column 0 as the range start, column 2 as the range end and column
        ' 1 as the free-room count. The loop below relies on that order. Only the date part of the
        ' stay bounds is passed.
        Dim dt = loaiphong.return_sophongtrong_ota(CInt(maloaiphong), date1.Date, date2.Date)
        For j = 0 To dt.Rows.Count - 1
            ' Each row becomes one save_phongtrong call, so a stay split into three ranges means
            ' three token checks and three POSTs. The columns are converted implicitly to Date and
            ' Integer.
            If save_phongtrong(CDate(dt.Rows(j)(0)), dt.Rows(j)(2), dt.Rows(j)(1), maloaiphongota) Then
                ' The local merge runs only after the channel returns True, so the local record
                ' never shows a count the channel rejected.
                ota_booking.Merge_phongtrong(CDate(dt.Rows(j)(0)), dt.Rows(j)(2), rateplan, CInt(dt.Rows(j)(1)))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Shared POST helper for every call except the token request. It sends the JSON with the
    ''' current bearer token and returns True only when the parsed response has result True.
    ''' </summary>
    Private Function SendRequest(ByVal link As String, ByVal jsonStr As String) As Boolean
        Dim request As WebRequest = WebRequest.Create(New Uri(quamaychu(link)))

        request.ContentType = "application/json"
        request.Method = "POST"
        Dim byteArray As Byte() = Text.Encoding.UTF8.GetBytes(jsonStr)
        ' The byte count from UTF-8 is used, so any multi-byte characters in names or keys do not
        ' cut the body short.
        request.ContentLength = byteArray.Length
        ' setting.ota_token is read as is, so callers must call newtoken first to have a current
        ' token.
        request.Headers("Authorization") = "Bearer " & setting.ota_token
        Dim requestStream As IO.Stream = request.GetRequestStream
        requestStream.Write(byteArray, 0, byteArray.Length)
        requestStream.Close()
        ' HTTP error statuses and network failures throw here and reach the caller. The False
        ' return covers only responses that parse but report failure.
        Dim response As WebResponse = request.GetResponse()
        Dim dataStream As IO.Stream = response.GetResponseStream()
        Dim reader As New IO.StreamReader(dataStream)
        Dim stt As String = reader.ReadToEnd()
        reader.Close()
        dataStream.Close()
        ' The body must be JSON with a top-level result field, or JObject.Parse throws before the
        ' check below.
        Dim data1 As JObject = JObject.Parse(stt)
        If data1("result") = "True" Then
            Return True
        Else
            ' A failure shows a blocking message box before logging. In a loop such as getbooking,
            ' each failed call waits for the user.
            MsgBox("Lỗi")
            ghilog(stt)
        End If
        Return False
    End Function
End Class
