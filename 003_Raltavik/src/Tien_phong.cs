/*
 * Computes the room charge for a stay between a check-in and a check-out time under several
 * pricing types: hourly, overnight, daily (with variants), weekly and monthly. set must run first.
 * It parses an '@'-separated price string into the giacung settings array and paired
 * hour-threshold and price arrays, stores the times and rounding minutes, and decides in theloai
 * which types are allowed. Each pricing method reads that shared state, clears and refills the
 * som, tien and muon breakdowns (early surcharge, base charge, late surcharge; each holds amount,
 * start text, end text and count), moves datetinhtien to the time the charge runs until, and
 * returns the summed amount. auto compares the allowed types and returns the cheapest type's code,
 * and tinhtien maps a code back to its method; each pricing call overwrites the shared breakdowns,
 * so they describe only the latest call.
 */
using System;
using System.Text.RegularExpressions;

namespace Raltavik
{
    /// <summary>
    /// Class oTien.
    /// </summary>
    public class Tien_phong
    {
        #region Variables

        /// <summary>
        /// Array store tiền, giờ phụ thu sớm.
        /// </summary>
        public string[] som = new string[4];
        /// <summary>
        /// Array store tiền, giờ của chuỗi giá cứng.
        /// </summary>
        public string[] tien = new string[4];
        /// <summary>
        /// Array store tiền, giờ phụ thu muộn.
        /// </summary>
        public string[] muon = new string[4];
        /// <summary>
        /// Chuỗi
        /// </summary>
        public string chuoi;
        /// <summary>
        /// Array phụ thu của giá cứng.
        /// </summary>
        public int[] giacung = new int[24];
        /// <summary>
        /// Array chứa giờ.
        /// </summary>
        public int[] hgio = new int[24];
        /// <summary>
        /// Array chứa tiền.
        /// </summary>
        public int[] tiengio = new int[24];
        /// <summary>
        /// Array giờ của đêm sớm.
        /// </summary>
        public int[] hdemsom = new int[24];
        /// <summary>
        /// Array tiền của đêm sớm.
        /// </summary>
        public int[] tiendemsom = new int[24];
        /// <summary>
        /// Array giờ của đêm muộn.
        /// </summary>
        public int[] hdemmuon = new int[24];
        /// <summary>
        /// Array tiền của đêm muộn.
        /// </summary>
        public int[] tiendemmuon = new int[24];
        /// <summary>
        /// Array giờ của ngày sớm.
        /// </summary>
        public int[] hngaysom = new int[24];
        /// <summary>
        /// Array tiền của ngày sớm.
        /// </summary>
        public int[] tienngaysom = new int[24];
        /// <summary>
        /// Array giờ của ngày muộn.
        /// </summary>
        public int[] hngaymuon = new int[24];
        /// <summary>
        /// Array tiền của ngày muộn.
        /// </summary>
        public int[] tienngaymuon = new int[24];
        /// <summary>
        /// Thời giờ vào.
        /// </summary>
        public DateTime datein;
        /// <summary>
        /// Thời giờ ra.
        /// </summary>
        public DateTime dateout;
        /// <summary>
        /// Thời điểm tính tiền
        /// </summary>
        public DateTime datetinhtien;
        /// <summary>
        /// Array chứa loại thuê phòng:
        /// [0]:theongay 
        /// [1]:theogio
        /// [2]:qua dem
        /// [3]:fix gia
        /// [4]:theotuan
        /// [5]:theothang
        /// </summary>
        public bool[] theloai = new bool[6];

        /// <summary>
        /// số phút làm tròn giờ
        /// </summary>
        public int thoigianlamtron;
        /// <summary>
        /// số phút trêu trễ giờ
        /// </summary>
        public int thoigiantre;
        /// <summary>
        /// số giờ thuê phòng
        /// </summary>
        public int sogiothuephong;

        #endregion

        #region Hàm xử lý

        /// <summary>
        /// Thiết lập giá trị cho class Tien_phong.
        /// </summary>
        /// <param name="str">Giá cứng.</param>
        /// <param name="dt1"> Giờ vào.</param>
        /// <param name="dt2"> Giờ ra.</param>
        /// <param name="thoigianlamtrongio">Thời gian làm tròn giờ.</param>
        /// <param name="thoigiantreinput">Thời gian trễ .</param>
        public void set(string str, DateTime dt1, DateTime dt2, int thoigianlamtrongio, int thoigiantreinput)
        {
            // Keeps the raw price string; the pricing methods read only the arrays parsed from it
            // below.
            chuoi = str;
            datein = dt1;
            dateout = dt2;
            // The string must hold at least 11 '@'-separated segments, otherwise reading c[1] to
            // c[10] throws IndexOutOfRangeException. Segment 0 becomes giacung, and segments 1 to
            // 10 come in threshold/price pairs: hourly, early overnight, late overnight, early day
            // and late day.
            string[] c = Regex.Split(chuoi, "@");
            string[] chuoi1 = Regex.Split(c[0], ",");
            // Meaning of the giacung slots, as used in this class: [0] to [2] restrict hourly
            // stays by the window from hour [1] to hour [2]; [3] selects the fixed overnight
            // window from [4] to [5]; [6] is the overnight price (0 disables it); [7] is the day
            // mode; [8] and [19] are the day start and end hours; [9] is the day price; [10] and
            // [11] are the week and month prices (0 disables them); [12] is the overnight length
            // in hours; [13] and [14] are the check-in and check-out window bans; [15] to [18] add
            // an hourly extra charge; [20] scales surcharges.
            covert_arr(chuoi1, giacung);
            // A first segment with 19 or fewer entries never writes index 19, so the day end hour
            // falls back to the day start hour [8]. covert_arr never clears slots, so this also
            // replaces any value left from an earlier set call.
            if (chuoi1.Length <= 19)
            {
                giacung[19] = giacung[8];
            }
            // Likewise, with 20 or fewer entries the surcharge-scaling flag [20] is switched off.
            if (chuoi1.Length <= 20)
            {
                giacung[20] = 0;
            }
            chuoi1 = Regex.Split(c[1], ",");
            // Each threshold array has 24 slots. On the first call, slots past the given entries
            // stay 0, and kiemtraphuthu and tinhphuthu ignore them because they only match a
            // positive hour count.
            covert_arr(chuoi1, hgio);
            chuoi1 = Regex.Split(c[2], ",");
            covert_arr(chuoi1, tiengio);
            chuoi1 = Regex.Split(c[3], ",");
            covert_arr(chuoi1, hdemsom);
            chuoi1 = Regex.Split(c[4], ",");
            covert_arr(chuoi1, tiendemsom);
            chuoi1 = Regex.Split(c[5], ",");
            covert_arr(chuoi1, hdemmuon);
            chuoi1 = Regex.Split(c[6], ",");
            covert_arr(chuoi1, tiendemmuon);
            chuoi1 = Regex.Split(c[7], ",");
            covert_arr(chuoi1, hngaysom);
            chuoi1 = Regex.Split(c[8], ",");
            covert_arr(chuoi1, tienngaysom);
            chuoi1 = Regex.Split(c[9], ",");
            covert_arr(chuoi1, hngaymuon);
            chuoi1 = Regex.Split(c[10], ",");
            covert_arr(chuoi1, tienngaymuon);

            // Leftover minutes above thoigianlamtron round an hour up. thoigiantre only decides
            // whether a stay shorter than one hour is charged as one hour (see
            // tinhthoigian_nghigio).
            thoigianlamtron = thoigianlamtrongio;
            thoigiantre = thoigiantreinput;

            //tính thời gian thuê phòng;
            
            theloai[0] = true;
            // Daily pricing is always allowed. A stay that rounds to zero hours is always allowed
            // as hourly and skips the window bans below.
            if (tinhthoigian_nghigio() == 0)
            {
                theloai[1] = true;
            }
            else
            {
                // Otherwise hourly pricing is allowed only if the rounded hours fit under the
                // largest hgio threshold. For example, thresholds 1, 2, 3 allow up to 3 hours and
                // reject 4.
                theloai[1] = kiemtraphuthu(hgio, tinhthoigian_nghigio());
                // When [0] is 1, hourly pricing is banned if the stay touches the window from hour
                // [1] to hour [2].
                if (giacung[0] == 1 && theloai[1])
                {
                    // Non-wrapping window ([1] <= [2]): the stay is banned if check-in is before
                    // the end hour or on an earlier date, and the check-out hour is at or after
                    // the start hour. For example, with window 0 to 6, a stay from 23:00 to 02:00
                    // the next day is banned.
                    if (giacung[1] <= giacung[2] && ((datein.Hour < giacung[2] || datein.Date != dateout.Date) && dateout.Hour >= giacung[1]))
                        theloai[1] = false;
                    // Wrapping window ([1] > [2], for example 22 to 6): the stay is banned if the
                    // hour of either end lies inside the window, or if the stay crosses a date
                    // boundary.
                    if (giacung[1] > giacung[2] && (datein.Hour >= giacung[1] || datein.Hour < giacung[2] || dateout.Hour >= giacung[1] || dateout.Hour < giacung[2] || datein.Date != dateout.Date))
                        theloai[1] = false;
                }
                // When [13] is 1, hourly pricing is banned only if the check-in hour is inside the
                // window, with the same wrap handling. For example, window 22 to 6 bans a check-in
                // at 23:00 or 03:00.
                if (giacung[13] == 1 && theloai[1])
                {
                    if (giacung[1] <= giacung[2] && datein.Hour < giacung[2] && datein.Hour >= giacung[1])
                        theloai[1] = false;
                    if (giacung[1] > giacung[2] && (datein.Hour >= giacung[1] || datein.Hour < giacung[2]))
                        theloai[1] = false;
                }
                // When [14] is 1, the same test is applied to the check-out hour.
                if (giacung[14] == 1 && theloai[1])
                {
                    if (giacung[1] <= giacung[2] && dateout.Hour < giacung[2] && dateout.Hour >= giacung[1])
                        theloai[1] = false;
                    if (giacung[1] > giacung[2] && (dateout.Hour >= giacung[1] || dateout.Hour < giacung[2]))
                        theloai[1] = false;
                }
              
               
                
            }
            // Rounded hours without the thoigiantre rule. The day-based methods split this into
            // whole days and leftover hours.
            sogiothuephong = tinhthoigian(datein, dateout);
          
            theloai[2] = true;
            // Overnight pricing is allowed unless its price [6] is zero.
            if (giacung[6] == 0)
            {
                theloai[2] = false;
            }
            // When [3] is 1, a night covers the window from hour [4] to hour [5], widened on each
            // side by the largest early and late overnight thresholds.
            if (giacung[3] == 1 && theloai[2])
            {
                //kiểm tra qua đêm
                int giovaosom = giacung[4] - maxhphuthu(hdemsom);
                int gioramuon = giacung[5] + maxhphuthu(hdemmuon);
                int giothuedem = giacung[5] - giacung[4];
                if (giothuedem <= 0) giothuedem = giothuedem + 24;
                // Worked example: with [4]=21, [5]=12, largest early threshold 2 and largest late
                // threshold 3, giovaosom is 19 and gioramuon is 15. giothuedem is 12-21 = -9, plus
                // 24 gives 15, plus 5 gives 20 hours.
                giothuedem = giothuedem + maxhphuthu(hdemsom) + maxhphuthu(hdemmuon);

                // datevaocheck is the latest giovaosom o'clock at or before check-in moved forward
                // by the rounding minutes. dateracheck is the earliest gioramuon o'clock at or
                // after check-out moved back by them. Minutes within the rounding tolerance
                // therefore do not push either end into another day.
                DateTime datevaocheck = taongay(-1, giovaosom, datein+new TimeSpan(0,thoigianlamtrongio,0));
                DateTime dateracheck = taongay(1, gioramuon, dateout-new TimeSpan(0,thoigianlamtrongio,0));
                TimeSpan tj = dateracheck - datevaocheck;
                // A span longer than the widened night means the stay does not fit one night. With
                // the numbers above, 20:00 day 1 to 11:00 day 2 gives 19:00 to 15:00, 20 hours,
                // which is allowed. Checking out at 16:00 day 2 with rounding 15 moves dateracheck
                // to 15:00 day 3, which is banned.
                if (tj.TotalHours > giothuedem)
                    theloai[2] = false;
                // Also banned: a same-day stay that lies entirely after the night end and before
                // the night start, for example 13:00 to 18:00 with window 21 to 12. The [4] >= [5]
                // test limits this check to windows that wrap past midnight.
                if (datein.Date == dateout.Date && datein.Hour > giacung[5] && dateout.Hour < giacung[4] && giacung[4] >= giacung[5])
                    theloai[2] = false;
            }
            else
            {
                if (theloai[2])
                {
                    // Without a fixed window, a night lasts [12] hours from check-in. A longer
                    // stay is allowed only if the excess fits the late overnight thresholds; for
                    // example, [12]=8 with largest threshold 3 allows 10 hours but not 12.
                    if (!kiemtraphuthu(hdemmuon, sogiothuephong - giacung[12]) && sogiothuephong > giacung[12])
                    {
                        theloai[2] = false;
                    }
                }
            }
            theloai[3] = true;
            theloai[4] = true;
            // Weekly and monthly pricing are allowed only when their prices [10] and [11] are
            // non-zero.
            if (giacung[10] == 0)
            {
                theloai[4] = false;
            }
            theloai[5] = true;
            if (giacung[11] == 0)
            {
                theloai[5] = false;
            }
        }

        /// <summary>
        /// Tính tiền dựa vào loại thuế phòng được chọn.
        /// </summary>
        /// <returns>Thành tiền.</returns>
        public long auto()
        {
            // Starts from the daily price (code 3). It then switches to hourly (1), overnight (2),
            // weekly (4) and monthly (5), in that order, whenever the new price is strictly
            // cheaper, so a tie keeps the earlier type.
            int loai = 3;
            long tien = nghingay();

            // The theloai checks are needed because nghigio and nghidem return 0 when their type
            // is not allowed, and that 0 would otherwise always win.
            if (theloai[1] && tien > nghigio())
            {
                loai = 1;
                // Each pricing call resets and refills the shared breakdown arrays, so the value
                // is obtained by calling the method again. After auto the arrays hold whichever
                // method ran last, and tinhtien with the returned code refills them for the chosen
                // type.
                tien = nghigio();
            }
            if (theloai[2] && tien > nghidem())
            {
                loai = 2;
                tien = nghidem();
            }
            // nghituan and nghithang run here even when their type is not allowed, because the
            // price is compared before the flag. In that case they return large constants instead
            // of a real amount.
            if (tien > nghituan() && theloai[4])
            {
                loai = 4;
                tien = nghituan();
            }
            if (tien > nghithang() && theloai[5])
            {
                loai = 5;
                tien = nghithang();
            }

            // Returns the type code, not the amount. The local variable tien hides the field of
            // the same name.
            return loai;
        }

      
        /// <summary>
        /// Hàm nhân vào một số để trả ra kết quả theo loại hình cho thuê phòng.
        /// </summary>
        /// <param name="i">1:nghigio(), 2:nghidem(), 3:nghingay(), 4:nghituan(), 5:nghithang()</param>
        /// <returns>Kết quả.</returns>
        public long tinhtien(int i)
        {
            long thanhtien = 0;
            // Codes outside 1 to 5 fall through and return 0, leaving the breakdown arrays
            // untouched.
            switch (i)
            {
                case 1:
                    thanhtien = nghigio();
                    break;
                case 2:
                    thanhtien = nghidem();
                    break;
                case 3:
                    thanhtien = nghingay();
                    break;
                case 4:
                    thanhtien = nghituan();
                    break;
                case 5:
                    thanhtien = nghithang();
                    break;
            }
            return thanhtien;
        }

        /// <summary>
        /// Hàm chuyển mảng từ dạng string qua dạng int.
        /// </summary>
        /// <param name="str">Chuỗi nhập.</param>
        /// <param name="n">Mảng nhập</param>
        private void covert_arr(string[] str, int[] n)
        {
            // Writes str[i] into n[i] in order. Text that Convert.ToInt32 cannot parse, such as
            // the empty entry produced by ",,", becomes 0. Slots past the length of str keep their
            // earlier values.
            int i = 0;
            foreach (string s in str)
            {

                try
                {
                    n[i] = Convert.ToInt32(s);
                }
                catch (Exception)
                {
                    n[i] = 0;
                }
                finally
                {
                    i++;
                }
            }
        }

        /// <summary>
        /// Hàm hủy bỏ các thiết lập tính tiền.
        /// </summary>
        private void reset_tien()
        {
            // Each amount starts as "0", so the pricing methods can always sum [0] of all three
            // arrays. An empty [1] marks a part that was not charged, and nghidem tests for that
            // on the early and late parts.
            som[0] = "0";
            som[1] = "";
            som[2] = "";
            som[3] = "";
            tien[0] = "0";
            tien[1] = "";
            tien[2] = "";
            tien[3] = "";
            muon[0] = "0";
            muon[1] = "";
            muon[2] = "";
            muon[3] = "";
        }

        /// <summary>
        /// Hàm tính theo giờ
        /// </summary>
        /// <returns>Số tiền</returns>
        public int nghigio()
        {
            // Returns 0 with reset breakdowns when hourly pricing is not allowed.
            this.reset_tien();
            int tg;
            if (theloai[1])
            {
                tg = tinhthoigian_nghigio();
                int tien = 0;
                if (tg > 0)
                {
                    // Charges the price of the smallest hgio threshold that covers tg. set already
                    // required tg to fit under the largest threshold, using the same fields.
                    // Example: 10:00 to 12:40 with rounding 15 gives tg 3; with thresholds 1, 2, 3
                    // and prices 60, 90, 120, the charge is 120 and datetinhtien becomes 13:00.
                    if (tinhphuthu(hgio, tiengio, ref tg, ref tien))
                    {
                        this.tien[0] = tien.ToString();
                        this.tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                        this.tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                        this.tien[3] = tg.ToString();
                        datetinhtien = datein + new TimeSpan(tg, 0, 0);
                    }
                }
                else
                {
                    // A zero-hour stay is recorded with no charge, and datetinhtien stays at
                    // check-in.
                    this.tien[0] = "0";
                    this.tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                    this.tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                    this.tien[3] = "0";
                    datetinhtien = datein + new TimeSpan(tg, 0, 0);
                }
                // When [15] is 1, the flat amount [18] is added if the check-in hour lies in the
                // window from [16] to [17], wrap-around included (for example, window 22 to 6
                // covers 23:00 and 03:00). Zero-hour stays get this amount too.
                if (giacung[15] == 1 && (giacung[16] > giacung[17] && (datein.Hour >= giacung[16] || datein.Hour < giacung[17])
                    || giacung[16] <= giacung[17] && datein.Hour >= giacung[16] && datein.Hour < giacung[17]))
                {
                    this.tien[0] = (Convert.ToInt32(this.tien[0]) + giacung[18]).ToString();
                }
            }
            // Only the base part is returned, since hourly pricing never fills som or muon.
            return Convert.ToInt32(tien[0]);
            
            
            
        }

        /// <summary>
        /// Hàm tính số giờ thuê phòng.
        /// </summary>
        /// <returns>Số giờ thuê phòng.</returns>
        private int tinhthoigian_nghigio()
        {
            // Counts whole hours, including full days, then rounds up when the leftover minutes
            // exceed thoigianlamtron. For example, 2 h 20 min with rounding 15 gives 3 hours;
            // seconds are ignored.
            TimeSpan tgian = dateout - datein;
            int gio = tgian.Hours;
            int ngay = tgian.Days;
            gio = gio + ngay * 24;
            //tính thời gian từ vào đến ra

            //làm tròn thời gian
            if (tgian.Minutes > thoigianlamtron)
                gio++;
            // This only matters when the minutes are above thoigiantre but not above
            // thoigianlamtron. For example, a 10-minute stay with values 15 and 5 becomes 1 hour,
            // while a 3-minute stay stays at 0.
            if (gio == 0 && tgian.Minutes > thoigiantre)
                gio = 1;
            return gio;
            
        }
        /// <summary>
        /// Same rounding as tinhthoigian_nghigio, but for any two times and without the thoigiantre
        /// rule, so 10 minutes with rounding 15 gives 0. The parameters hide the datein and dateout
        /// fields.
        /// </summary>
        private int tinhthoigian(DateTime datein, DateTime dateout)
        {
            TimeSpan tgian = dateout - datein;
            int gio = tgian.Hours;
            int ngay = tgian.Days;
            //làm tròn thời gian
            if (tgian.Minutes > thoigianlamtron)
                gio++;
            //tính thời gian từ vào đến ra
            gio = gio + ngay * 24;
            return gio;

        }

        /// <summary>
        /// Hàm tính theo đêm.
        /// </summary>
        /// <returns>Số tiền.</returns>
        public int nghidem()
        {
            // Returns 0 with reset breakdowns when overnight pricing is not allowed.
            this.reset_tien();
            if (theloai[2])
            {
                // Length mode: the base price [6] covers [12] hours from check-in, and rounded
                // hours past that are a late surcharge priced by the late overnight thresholds.
                if (giacung[3] == 0)
                {
                    //thiết lập giờ thuê đêm
                    DateTime dateouttemp = datein + new TimeSpan(giacung[12], 0, 0);
                    tien[0] = giacung[6].ToString();
                    tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                    tien[2] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                    tien[3] = "1";
                    datetinhtien = dateouttemp;
                    //tính phụ thu

                    int tg = tinhthoigian(dateouttemp, dateout);

                    // Example: [12]=8, check-in 20:00 and check-out 06:10 give a period ending at
                    // 04:00 and 2 excess hours, priced at the smallest late threshold of at least
                    // 2. With no excess, the base period is shown as ending at the real check-out.
                    if (tg > 0)
                    {
                        int sotien = 0;
                        if (tinhphuthu(hdemmuon, tiendemmuon, ref tg, ref sotien))
                        {

                            muon[0] = sotien.ToString();
                            muon[1] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                            muon[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                            muon[3] = tg.ToString();
                            datetinhtien = datetinhtien + new TimeSpan(tg, 0, 0);
                        }
                    }
                    else
                    {
                        tien[2]=dateout.ToString("HH:mm:ss dd/MM/yyyy");
                    }
                }
                else
                {
                    // Window mode: the charge runs until hour [5] on the check-out date unless a
                    // late surcharge moves it further.
                    datetinhtien = taongay(0, giacung[5], dateout);
                    if (datein.Date != dateout.Date)
                    {
                        // Across dates, check-in before hour [4] makes the hours up to [4] that
                        // day an early surcharge. For example, [4]=21 and check-in 19:30 with
                        // rounding 15 gives 1 h 30 min, rounded to 2 early hours.
                        if (datein.Hour < giacung[4])
                        {
                            DateTime datetemp = taongay(0, giacung[4], datein);
                            int tg = tinhthoigian(datein, datetemp);

                            //tính phụ thu
                            if (tg > 0)
                            {

                                int sotien = 0;
                                if (tinhphuthu(hdemsom, tiendemsom, ref tg, ref sotien))
                                {

                                    som[0] = sotien.ToString();
                                    som[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                                    som[2] = datetemp.ToString("HH:mm:ss dd/MM/yyyy");
                                    som[3] = tg.ToString();
                                }
                            }
                        }
                        // Check-out at or after hour [5] adds late hours counted from [5] that
                        // day. For example, [5]=12 and check-out 13:50 gives 2 late hours.
                        if (dateout.Hour >= giacung[5])
                        {
                            DateTime dateouttemp = taongay(0, giacung[5], dateout);
                            int tg = tinhthoigian(dateouttemp, dateout);
                            //tính phụ thu
                            if (tg > 0)
                            {

                                int sotien = 0;
                                if (tinhphuthu(hdemmuon, tiendemmuon, ref tg, ref sotien))
                                {

                                    muon[0] = sotien.ToString();
                                    muon[1] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                                    muon[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                                    muon[3] = tg.ToString();
                                    datetinhtien = dateouttemp + new TimeSpan(tg, 0, 0);
                                }
                            }
                        }
                    }
                    else
                    {
                        // On a single date, late hours count only when the stay spans hour [5],
                        // and early hours only when it spans hour [4].
                        if (datein.Hour < giacung[5] && dateout.Hour >= giacung[5])
                        {
                            DateTime dateouttemp = taongay(0, giacung[5], dateout);
                            int tg = tinhthoigian(dateouttemp, dateout);
                            //tính phụ thu
                            if (tg > 0)
                            {

                                int sotien = 0;
                                if (tinhphuthu(hdemmuon, tiendemmuon, ref tg, ref sotien))
                                {

                                    muon[0] = sotien.ToString();
                                    muon[1] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                                    muon[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                                    muon[3] = tg.ToString();
                                    datetinhtien = dateouttemp + new TimeSpan(tg, 0, 0);
                                }
                            }
                        }
                        if (datein.Hour < giacung[4] && dateout.Hour >= giacung[4])
                        {
                            DateTime datetemp = taongay(0, giacung[4], datein);
                            int tg = tinhthoigian(datein, datetemp);
                            //tính phụ thu
                            if (tg > 0)
                            {

                                int sotien = 0;
                                if (tinhphuthu(hdemsom, tiendemsom, ref tg, ref sotien))
                                {

                                    som[0] = sotien.ToString();
                                    som[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                                    som[2] = datetemp.ToString("HH:mm:ss dd/MM/yyyy");
                                    som[3] = tg.ToString();
                                }
                            }
                        }
                    }
                    // The base part shows the window edge as its start or end when an early or
                    // late part was recorded, and otherwise the real check-in or check-out. This
                    // relies on reset_tien leaving [1] empty.
                    tien[0] = giacung[6].ToString();
                    if (som[1] == "")
                        tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                    else
                        tien[1] = (taongay(0, giacung[4], datein)).ToString("HH:mm:ss dd/MM/yyyy");
                    if (muon[1] == "")
                        tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                    else
                        tien[2] = (taongay(0, giacung[5], dateout)).ToString("HH:mm:ss dd/MM/yyyy");
                    tien[3] = "1";
                }
            }
            // Total is the early surcharge plus the base price plus the late surcharge.
            return (Convert.ToInt32(som[0]) + Convert.ToInt32(tien[0]) + Convert.ToInt32(muon[0]));
            
        }

        /// <summary>
        /// Hàm tính theo ngày.
        /// </summary>
        /// <returns>Số tiền.</returns>
        public long nghingay()
        {
            this.reset_tien();
            double heso = 1;
            // When [20] is 1, surcharge amounts are read as percentages of the day price and
            // multiplied by [9]/100. For example, 20 with day price 500 gives 100.
            if (giacung[20] == 1)
                heso = giacung[9] / 100.00;

            // When [7] is 0, days are counted in 24-hour blocks from check-in.
            if (giacung[7] == 0)
            {
                //tính phụ thu muộn cho những loại thuê phòng qua ngày

                int ngay = sogiothuephong / 24;
                int gio = sogiothuephong % 24;
                // Leftover hours beyond every late-day threshold are charged as one more full day
                // instead.
                if (gio > 0 && !kiemtraphuthu(hngaymuon, gio))
                {
                    gio = 0;
                    ngay++;
                }
                // At least one day is charged, and the leftover hours of a stay shorter than a day
                // are absorbed into that day.
                if (ngay == 0)
                {
                    ngay = 1;
                    gio = 0;
                }
                datetinhtien = datein + new TimeSpan(ngay, 0, 0, 0);
                // Worked example with day price 500, thresholds 2, 4, 6 and prices 100, 150, 200:
                // 27 hours gives 1 day plus 3 hours priced at threshold 4, total 650. 31 hours
                // leaves 7 uncovered hours and becomes 2 days, total 1000.
                if (gio > 0)
                {

                    int sotien = 0;
                    if (tinhphuthu(hngaymuon, tienngaymuon, ref gio, ref sotien))
                    {
                        DateTime dateouttemp = datein + new TimeSpan(ngay, 0, 0, 0);
                        // heso can make this amount fractional, which is why the total is summed
                        // as doubles.
                        muon[0] = (sotien * heso) .ToString();
                        muon[1] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                        muon[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                        muon[3] = gio.ToString();
                        datetinhtien = dateouttemp + new TimeSpan(gio, 0, 0);

                        tien[0] = (ngay * giacung[9]).ToString();
                        tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                        tien[2] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                        tien[3] = ngay.ToString();
                    }
                }
                else
                {
                    tien[0] = (ngay * giacung[9]).ToString();
                    tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                    tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                    tien[3] = ngay.ToString();
                }
            }
            else
            {
                //tính phụ thu cho những loại thuê phòng trả phòng trong ngày
                DateTime datetemp = taongay(1, giacung[8], datein);
                // Otherwise days run from hour [8] to hour [19]. datetemp is the first [8] o'clock
                // at or after check-in, and dateouttemp is the last [19] o'clock at or before
                // check-out.
                DateTime dateouttemp = taongay(-1, giacung[19], dateout);
                datetinhtien = dateouttemp;
                // If datetemp falls on a later date than dateouttemp, the stay is charged as one
                // day. For example, [8]=14, [19]=12, check-in 15:00 day 1 and check-out 10:00 day
                // 2 give 14:00 day 2 and 12:00 day 1.
                if (datetemp.Date > dateouttemp.Date)
                {
                    tien[0] = giacung[9].ToString();
                    tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                    tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                    tien[3] = "1";
                    datetinhtien = dateouttemp + new TimeSpan(1, 0, 0, 0);
                }
                else if (datetemp.Date == dateouttemp.Date)
                {

                    int gio1, gio2;
                    // Same date: gio1 is the early hours before the day start and gio2 is the late
                    // hours after the day end. If either rounds to 0, a single day covers the
                    // stay. Example: [8]=14, [19]=12, 10:00 to 13:00 gives gio1 4 and gio2 1.
                    gio1 = tinhthoigian(datein, datetemp);
                    gio2 = tinhthoigian(dateouttemp, dateout);
                    
                    if (gio1 == 0 || gio2 == 0)
                    {
                        tien[0] = giacung[9].ToString();
                        tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                        tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                        tien[3] = "1";
                        if (gio1 == 0)
                            datetinhtien = dateouttemp + new TimeSpan(1, 0, 0, 0);
                        else datetinhtien = dateouttemp;
                    }
                    else
                    {
                        int sotiensom, sotienmuon;
                        sotiensom = 0;
                        sotienmuon = 0;
                        bool somcotinh = tinhphuthu(hngaysom, tienngaysom, ref gio1, ref sotiensom);
                        bool muoncotinh = tinhphuthu(hngaymuon, tienngaymuon, ref gio2, ref sotienmuon);
                        // If neither part has a covering threshold, two full days are charged.
                        if (!(somcotinh || muoncotinh))
                        {
                            tien[0] = (giacung[9] * 2).ToString();
                            tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                            tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                            tien[3] = "2";
                            datetinhtien = dateouttemp + new TimeSpan(1, 0, 0, 0);
                        }
                        else if (muoncotinh && (!(somcotinh && muoncotinh) || sotiensom > sotienmuon))
                        {
                            // Only one surcharge is charged. The late one is used when the early
                            // one is not covered or costs more, so with both covered the cheaper
                            // one wins and a tie goes to the early one.
                            tien[0] = giacung[9].ToString();
                            tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                            tien[2] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                            tien[3] = "1";
                            muon[0] = (sotienmuon * heso).ToString();
                            muon[1] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                            muon[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");

                            muon[3] = gio2.ToString();
                            datetinhtien = dateouttemp + new TimeSpan(gio2, 0, 0);
                        }
                        else if (somcotinh && (!(somcotinh && muoncotinh) || sotiensom <= sotienmuon))
                        {
                            // Early surcharge chosen: the base day starts at datetemp, and
                            // datetinhtien stays at dateouttemp.
                            tien[0] = giacung[9].ToString();
                            tien[1] = datetemp.ToString("HH:mm:ss dd/MM/yyyy");
                            tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                            tien[3] = "1";
                            som[0] = (sotiensom * heso).ToString();
                            som[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                            som[2] = datetemp.ToString("HH:mm:ss dd/MM/yyyy");
                            som[3] = gio1.ToString();
                        }
                    }

                }
                else
                {
                    
                    // Several boundaries: one day is charged per calendar date between datetemp
                    // and dateouttemp. For example, 10:00 day 1 to 15:00 day 3 with [8]=14 and
                    // [19]=12 gives 2 days, 4 early hours and 3 late hours.
                    tien[0] = ((dateouttemp.Date - datetemp.Date).TotalDays * giacung[9]).ToString();
                    tien[1] = datetemp.ToString("HH:mm:ss dd/MM/yyyy");
                    tien[2] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                    tien[3] = ((dateouttemp.Date - datetemp.Date).TotalDays).ToString();
                    //tính số giờ cho ngày sớm
                    int gio1 = tinhthoigian(datein, datetemp);
                    // Early hours become a surcharge when a threshold covers them, and otherwise
                    // one more full day.
                    if (gio1 == 0)
                        tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                    else
                    {int sotiensom=0;
                        if (tinhphuthu(hngaysom, tienngaysom, ref gio1, ref sotiensom))
                        {
                            
                            som[0] = (sotiensom*heso).ToString();
                            som[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                            som[2] = datetemp.ToString("HH:mm:ss dd/MM/yyyy");
                            som[3] = gio1.ToString();
                        }
                        else
                        {
                            tien[0] = (Convert.ToInt32(tien[0]) + giacung[9]).ToString();
                            tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                            tien[3] = (Convert.ToInt32(tien[3]) + 1).ToString();
                        }
                    }
                    //tính số giờ cho ngày muộn
                    int gio2 = tinhthoigian(dateouttemp, dateout);
                    // Late hours are handled the same way, using the late-day thresholds.
                    if (gio2 == 0)
                        tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                    else
                    {int sotienmuon=0;
                        if (tinhphuthu(hngaymuon, tienngaymuon, ref gio2, ref sotienmuon))
                        {
                            
                            muon[0] = (sotienmuon*heso).ToString();
                            muon[1] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                            muon[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                            muon[3] = gio2.ToString();
                            datetinhtien = dateouttemp + new TimeSpan(gio2, 0, 0);
                        }
                        else
                        {

                            tien[0] = (Convert.ToInt32(tien[0]) + giacung[9]).ToString();
                            tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                            tien[3] = (Convert.ToInt32(tien[3]) + 1).ToString();
                        }
                    }
                }
            }
            // Convert.ToInt32 on a double rounds to the nearest integer, with halves going to the
            // even value.
            return Convert.ToInt32(Convert.ToDouble(som[0]) + Convert.ToDouble(tien[0]) + Convert.ToDouble(muon[0]));
        }

        /// <summary>
        /// Daily variant that surcharges only early arrival: leftover or late hours always become
        /// an extra full day, and muon is never filled.
        /// </summary>
        public long nghingayvaosom()
        {
            this.reset_tien();

            double heso = 1;
            if (giacung[20] == 1)
                heso = giacung[9] / 100.00;
            if (giacung[7] == 0)
            {
                int ngay = sogiothuephong / 24;
                int gio = sogiothuephong % 24;
                // In 24-hour mode any leftover hour adds a day, with a minimum of one; for
                // example, 25 hours gives 2 days.
                if (gio > 0)
                {
                    gio = 0;
                    ngay++;
                }
                if (ngay == 0) ngay = 1;
                gio = 0;
                datetinhtien = datein + new TimeSpan(ngay, 0, 0, 0);
                tien[0] = (ngay * giacung[9]).ToString();
                tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                tien[2] = datetinhtien.ToString("HH:mm:ss dd/MM/yyyy");
                tien[3] = ngay.ToString();

            }
            else
            {
                DateTime datetemp = taongay(1, giacung[8], datein);
                DateTime dateouttemp = taongay(-1, giacung[19], dateout);
                datetinhtien = dateouttemp;
                if (datetemp.Date > dateouttemp.Date)
                {
                    datetinhtien = dateouttemp + new TimeSpan(1, 0, 0, 0);
                    tien[0] = giacung[9].ToString();
                    tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                    tien[2] = datetinhtien.ToString("HH:mm:ss dd/MM/yyyy");
                    tien[3] = "1";
                }
                else if (datetemp.Date == dateouttemp.Date)
                {
                    // Same date: late hours after [19] push the end to the next day end, so they
                    // count as a full day.
                    if (tinhthoigian(dateouttemp, dateout) > 0)
                        dateouttemp += new TimeSpan(1, 0, 0, 0);
                    int soNgayThue = Convert.ToInt32((dateouttemp.Date - datetemp.Date).TotalDays);
                    int gioThue = tinhthoigian(datein, datetemp);
                    // With no early hours only the day count is charged. Early hours are
                    // surcharged when a threshold covers them, and otherwise add another day.
                    if (gioThue == 0)
                    {
                        tien[0] = (soNgayThue * giacung[9]).ToString();
                        tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                        tien[2] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                        tien[3] = soNgayThue.ToString();
                        datetinhtien = dateouttemp;

                    }
                    else
                    {
                        int sotiensom = 0;
                        bool somcotinh = tinhphuthu(hngaysom, tienngaysom, ref gioThue, ref sotiensom);
                        if (somcotinh)
                        {
                            tien[0] = (soNgayThue * giacung[9]).ToString();
                            tien[1] = datetemp.ToString("HH:mm:ss dd/MM/yyyy");
                            tien[2] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                            tien[3] = soNgayThue.ToString();
                            datetinhtien = dateouttemp;
                            
                            
                            som[0] = (sotiensom*heso).ToString();
                            som[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                            som[2] = datetemp.ToString("HH:mm:ss dd/MM/yyyy");
                            som[3] = gioThue.ToString();
                        }
                        else
                        {
                            
                            tien[0] = ((1 + soNgayThue) * giacung[9]).ToString();
                            tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                            tien[2] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                            tien[3] = (1 + soNgayThue).ToString();
                            datetinhtien = dateouttemp;
                        }
                    }
                }
                else
                {

                    tien[0] = ((dateouttemp.Date - datetemp.Date).TotalDays * giacung[9]).ToString();
                    tien[1] = datetemp.ToString("HH:mm:ss dd/MM/yyyy");
                    tien[2] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                    tien[3] = ((dateouttemp.Date - datetemp.Date).TotalDays).ToString();
                    //tính số giờ cho ngày sớm
                    int gio1 = tinhthoigian(datein, datetemp);
                    if (gio1 == 0)
                        tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                    else
                    {
                        int sotiensom = 0;
                        if (tinhphuthu(hngaysom, tienngaysom, ref gio1, ref sotiensom))
                        {
                            
                            som[0] = (sotiensom*heso).ToString();
                            som[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                            som[2] = datetemp.ToString("HH:mm:ss dd/MM/yyyy");
                            som[3] = gio1.ToString();
                        }
                        else
                        {
                            tien[0] = (Convert.ToInt32(tien[0]) + giacung[9]).ToString();
                            tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                            tien[3] = (Convert.ToInt32(tien[3]) + 1).ToString();
                        }
                    }
                    //tính số giờ cho ngày muộn
                    int gio2 = tinhthoigian(dateouttemp, dateout);

                    // Late hours always add a full day ending one day after dateouttemp.
                    if (gio2 == 0)
                        tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                    else
                    {

                        tien[0] = (Convert.ToInt32(tien[0]) + giacung[9]).ToString();
                        tien[2] = (dateouttemp + new TimeSpan(1, 0, 0, 0)).ToString("HH:mm:ss dd/MM/yyyy");


                        tien[3] = (Convert.ToInt32(tien[3]) + 1).ToString();
                        datetinhtien = dateouttemp + new TimeSpan(1, 0, 0, 0);
                    }
                }

            }
            return Convert.ToInt32(Convert.ToDouble(som[0]) + Convert.ToDouble(tien[0]) + Convert.ToDouble(muon[0]));

        }

        /// <summary>
        /// Daily variant that uses only 24-hour blocks, ignoring [7], with late surcharges but no
        /// minimum day. A stay under 24 hours whose leftover hours are covered is charged the
        /// surcharge alone, and a zero-hour stay costs 0.
        /// </summary>
        public long nghingayramuon()
        {
            this.reset_tien();
            double heso = 1;
            if (giacung[20] == 1)
                heso = giacung[9] / 100.00;
            int ngay = sogiothuephong / 24;
            int gio = sogiothuephong % 24;
            if (gio > 0 && !kiemtraphuthu(hngaymuon, gio))
            {
                gio = 0;
                ngay++;
            }
            datetinhtien = datein + new TimeSpan(ngay, 0, 0, 0);
            if (gio > 0)
            {
                int sotienmuon = 0;
                if (tinhphuthu(hngaymuon, tienngaymuon, ref gio, ref sotienmuon))
                {
                    DateTime dateouttemp = datein + new TimeSpan(ngay, 0, 0, 0);
                    muon[0] = (sotienmuon * heso).ToString();
                    muon[1] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                    muon[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                    muon[3] = gio.ToString();
                    datetinhtien = dateouttemp + new TimeSpan(gio, 0, 0);
                    if (ngay != 0)
                    {
                        tien[0] = (ngay * giacung[9]).ToString();
                        tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                        tien[2] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                        tien[3] = ngay.ToString();
                    }

                }
            }
            else
            {
                if (ngay != 0)
                {
                    tien[0] = (ngay * giacung[9]).ToString();
                    tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                    tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                    tien[3] = ngay.ToString();
                }
            }
            return Convert.ToInt32(Convert.ToDouble(som[0]) + Convert.ToDouble(tien[0]) + Convert.ToDouble(muon[0]));

        }
       
        /// <summary>
        /// Day price with no surcharges: hours are rounded up to whole days, with a minimum of one.
        /// For example, 25 hours gives 2 days and 0 hours gives 1.
        /// </summary>
        public long nghingay_kophuthu()
        {
            this.reset_tien();
            int ngay = sogiothuephong / 24;
            int gio = sogiothuephong % 24;
            if (gio > 0)
            {
                gio = 0;
                ngay++;
            }
            if (ngay == 0) ngay = 1;
            datetinhtien = datein + new TimeSpan(ngay, 0, 0, 0);
            tien[0] = (ngay * giacung[9]).ToString();
            tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
            tien[2] = (datein + new TimeSpan(ngay, 0, 0, 0)).ToString("HH:mm:ss dd/MM/yyyy");
            tien[3] = ngay.ToString();
        

            // An integer sum is enough here, since no amount is scaled.
            return Convert.ToInt32(som[0]) + Convert.ToInt32(tien[0]) + Convert.ToInt32(muon[0]);
        }



        /// <summary>
        /// Hàm tính theo tuần.
        /// </summary>
        /// <returns>Số tiền.</returns>
        public long nghituan()
        {
            this.reset_tien();
            // Whole days are rounded to the nearest day (halves to even); the rounded hour count
            // is not used here.
            int ngay = Convert.ToInt32((dateout - datein).TotalDays);
            int tuan = ngay / 7;
            ngay = ngay % 7;
            // Leftover days that cost more than a week are rounded up to another week. With day
            // price 500 and week price 3000: 10 days gives 1 week plus 3 days, 4500; 13 days gives
            // 3000 plus 3000, because 6 x 500 is not above 3000; 14 days gives 2 weeks.
            if (ngay * giacung[9] > giacung[10])
            {
                tuan++;
                ngay = 0;
            }
            // Under one week the full week price is charged and leftover days are ignored, so 3
            // days at the prices above costs 3000.
            if (tuan == 0)
            {
                tien[0] = giacung[10].ToString();
                tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                tien[3] = "1";
                datetinhtien = datein + new TimeSpan(7, 0, 0, 0);

            }
            else
            {
                tien[0] = (giacung[10] * tuan).ToString();
                tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                tien[3] = tuan.ToString();
                datetinhtien = datein + new TimeSpan(tuan * 7, 0, 0, 0);
                if (ngay != 0)
                {

                    DateTime dateouttemp = datein + new TimeSpan(tuan * 7, 0, 0, 0);
                    tien[2] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                    muon[0] = (ngay * giacung[9]).ToString();
                    muon[1] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                    muon[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                    muon[3] = ngay.ToString();
                    datetinhtien = dateouttemp + new TimeSpan(ngay, 0, 0, 0);
                }
            }
            int kq = Convert.ToInt32(som[0]) + Convert.ToInt32(tien[0]) + Convert.ToInt32(muon[0]);
            // When weekly pricing is not allowed, a large constant is returned so it loses the
            // comparison in auto.
            if (theloai[4]) return kq;
            else return 999999999;
        }

        /// <summary>
        /// Hàm tính theo tháng.
        /// </summary>
        /// <returns>Số tiền.</returns>
        public long nghithang()
        {
            this.reset_tien();
            // Same scheme as nghituan, using 30-day months and the month price [11].
            int ngay = Convert.ToInt32((dateout - datein).TotalDays);
            int thang = ngay / 30;
            ngay = ngay % 30;
            if (ngay * giacung[9] > giacung[11])
            {
                thang++;
                ngay = 0;
            }
            if (thang == 0)
            {
                tien[0] = giacung[11].ToString();
                tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                tien[3] = "1";
                datetinhtien = datein + new TimeSpan(30, 0, 0, 0);

            }
            else
            {
                tien[0] = (giacung[11] * thang).ToString();
                tien[1] = datein.ToString("HH:mm:ss dd/MM/yyyy");
                tien[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                tien[3] = thang.ToString();
                datetinhtien = datein + new TimeSpan(thang * 30, 0, 0, 0);
                if (ngay != 0)
                {

                    DateTime dateouttemp = datein + new TimeSpan(thang * 30, 0, 0, 0);
                    tien[2] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                    muon[0] = (ngay * giacung[9]).ToString();
                    muon[1] = dateouttemp.ToString("HH:mm:ss dd/MM/yyyy");
                    muon[2] = dateout.ToString("HH:mm:ss dd/MM/yyyy");
                    muon[3] = ngay.ToString();
                    datetinhtien = dateouttemp + new TimeSpan(ngay, 0, 0, 0);
                }
            }
            int kq = Convert.ToInt32(Convert.ToDouble(som[0]) + Convert.ToDouble(tien[0]) + Convert.ToDouble(muon[0]));
            // When monthly pricing is not allowed, a large constant is returned. It exceeds the
            // int range but fits the long return type.
            if (theloai[5]) return kq;
            else return 99999999999999;

        }


        /// <summary>
        /// Places hour gio on the calendar day of date. theongay 1 moves it to the next day if it
        /// falls before date, -1 moves it to the previous day if it falls after date, and any other
        /// value keeps the same day. Examples: date 22:30, gio 12, theongay 1 gives 12:00 the next
        /// day; date 10:00, gio 12, theongay -1 gives 12:00 the day before.
        /// </summary>
        private DateTime taongay(int theongay, int gio, DateTime date)
        {
            DateTime datetemp;
            datetemp = date.Date + new TimeSpan(gio, 0, 0);
            if (theongay == 1)
                if (datetemp < date) datetemp += new TimeSpan(1, 0, 0, 0);
            if (theongay == -1)
                if (datetemp > date) datetemp -= new TimeSpan(1, 0, 0, 0);

            return datetemp;
        }

        /// <summary>
        /// Hàm kiểm tra phụ thu khảo sát qua sogio trong array h, nếu sogio lớn hơn hay bằng lấy được giá trị trong mảng h thì trả lại true.
        /// </summary>
        /// <param name="h">Array giờ phụ thu</param>
        /// <param name="sogio">Số giờ cần kiểm tra.</param>
        /// <returns>Trả lại giá trị true hay false.</returns>
        private bool kiemtraphuthu(int[] h, int sogio)
        {

            bool kiemtra = false;
            // True when sogio is positive and at least one threshold in h is at least sogio,
            // meaning the hours fit under the largest threshold. Zero slots never match.
            if (sogio > 0 && h.Length > 0)
            {

                for (int i = 0; i < h.Length; i++)
                {
                    if (sogio <= h[i])
                    {
                        kiemtra = true;
                        break;
                    }
                }

            }
            return kiemtra;
        }
        /// <summary>
        /// Hàm tìm giá trị lớn nhất trong array h.
        /// </summary>
        /// <param name="h">Array giờ phụ thu.</param>
        /// <returns>Trả lại giá trị lớn nhất trong array h.</returns>
        private int maxhphuthu(int[] h)
        {
            // Starts at 0, so an array holding only zeros or negative values yields 0.
            int max = 0;
            for (int i = 0; i < h.Length; i++)
            {
                if (max <= h[i])
                {
                    max = h[i];
                }
            }
            return max;
        }
        /// <summary>
        /// Hàm tính phụ thu dựa trên số giờ và mảng h, tien.
        /// </summary>
        /// <param name="h">Mảng h.</param>
        /// <param name="tien">Mảng tien.</param>
        /// <param name="sogio">Số giờ</param>
        /// <param name="sotien">Số tiền</param>
        /// <returns>True hay False</returns>
        private bool tinhphuthu(int[] h, int[] tien, ref  int sogio, ref int sotien)
        {
            // Finds the smallest threshold in h that is at least sogio and copies the price at the
            // same index of tien into sotien. Thresholds need not be sorted, and among equal
            // thresholds the first wins. sogio is not changed, and sotien keeps its passed value
            // when nothing matches. Example: h 5, 2, 3, tien 150, 80, 100, sogio 2: index 0
            // matches at 5, index 1 lowers it to 2 with price 80, and index 2 is not smaller, so
            // sotien is 80.
            bool kiemtra = false;
            if (sogio > 0 && h.Length > 0)
            {

                int nguong = 0;
                for (int i = 0; i < h.Length; i++)
                {
                    if (sogio <= h[i] && kiemtra == false)
                    {
                        kiemtra = true;
                        nguong = h[i];
                        sotien = tien[i];
                    }
                    if ((sogio <= h[i] && kiemtra != false) && nguong > h[i])
                    {

                        nguong = h[i];
                        sotien = tien[i];
                    }
                }

            }
            return kiemtra;
        }

        #endregion

        #region Construct
        /// <summary>
        /// Performs no setup; set must be called before any pricing method.
        /// </summary>
        public Tien_phong()
	{

	}

        #endregion
    }
}
