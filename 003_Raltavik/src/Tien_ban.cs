/*
 * Works out a charge from a semicolon-separated settings string and an in/out time pair, all
 * inside the constructor. The string is parsed into the numeric fields, then theloaitinhtien picks
 * one of three calculations: per-minute with rounding, threshold and minimum (0), whole blocks of
 * thoigian1goi minutes (1), or one rate chosen by duration (2). Each sets sophut and
 * tienbandalamtrong; any other value leaves them at 0.
 */
using System;
using System.Text.RegularExpressions;

namespace Raltavik
{
    public class Tien_ban
    {
        public string chuoi;
        public DateTime datein, dateout;
        public int gia1h;
        public int donvilamtron;
        public int cachlamtron;
        public int tienbanthuc;
        public int tienbandalamtrong;
        public int thoigiantre;

        public int thoigian1goi = 0;
        public int tienmoban;
        public int theloaitinhtien = 0;
        public int sophut;

        public Tien_ban(string chuoi, DateTime datein, DateTime dateout)
        {
            this.chuoi = chuoi;
            this.datein = datein;
            this.dateout = dateout;

            // At least five fields are required; fewer throws IndexOutOfRangeException, and a
            // non-integer field makes Int32.Parse throw FormatException.
            string[] value = Regex.Split(chuoi, ";");//Dai dien cho chuoi ket qua sau khi tach

            gia1h = Int32.Parse(value[0]);
            donvilamtron = Int32.Parse(value[1]);
            cachlamtron = Int32.Parse(value[2]);
            thoigiantre = Int32.Parse(value[3]);
            tienmoban = Int32.Parse(value[4]);

            // The sixth and seventh fields are optional, so thoigian1goi and theloaitinhtien keep
            // their default 0 when absent.
            if (value.Length >= 6) thoigian1goi = Int32.Parse(value[5]);
            if (value.Length >= 7) theloaitinhtien = Int32.Parse(value[6]);

            // Block mode with no block length falls back to mode 0, so case 1 never divides by a
            // zero thoigian1goi.
            if (theloaitinhtien == 1 && thoigian1goi == 0) theloaitinhtien = 0;

            switch (theloaitinhtien)
            {
                // Seconds are dropped from both times before subtracting, so 10:05:59 to 11:20:01
                // counts as 75 minutes.
                case 0:
                    #region  bm
                    //bm
                    sophut = (int)(new DateTime(dateout.Year, dateout.Month, dateout.Day, dateout.Hour, dateout.Minute, 0) - new DateTime(datein.Year, datein.Month, datein.Day, datein.Hour, datein.Minute, 0)).TotalMinutes;

                    // Integer maths truncates: gia1h 20000 over 75 minutes gives 20000*75/60 =
                    // 25000.
                    tienbanthuc = gia1h * sophut / 60;
                    if (donvilamtron != 0)
                    {
                        // cachlamtron 0 rounds up to the next multiple of donvilamtron; any other
                        // value rounds half up. With donvilamtron 1000, 25300 becomes 26000 in the
                        // first case and 25000 in the second.
                        if (cachlamtron == 0)
                        {
                            if (tienbanthuc % donvilamtron > 0)
                                tienbandalamtrong = tienbanthuc / donvilamtron * donvilamtron + donvilamtron;
                            else tienbandalamtrong = tienbanthuc / donvilamtron * donvilamtron;
                        }
                        else
                        {
                            if (tienbanthuc % donvilamtron >= donvilamtron / 2)
                                tienbandalamtrong = tienbanthuc / donvilamtron * donvilamtron + donvilamtron;
                            else tienbandalamtrong = tienbanthuc / donvilamtron * donvilamtron;
                        }
                    }
                    else
                    {
                        tienbandalamtrong = tienbanthuc;
                    }

                    // Stays shorter than thoigiantre minutes cost nothing; otherwise the amount is
                    // raised to at least tienmoban.
                    if (sophut < thoigiantre)
                        tienbandalamtrong = 0;
                    else
                    {
                        if (tienbandalamtrong < tienmoban) tienbandalamtrong = tienmoban;
                    }

                    //ed bm
                    #endregion
                    break;
                case 1:
                    #region  1goi
                    //1goi

                    sophut = (int)(new DateTime(dateout.Year, dateout.Month, dateout.Day, dateout.Hour, dateout.Minute, 0) - new DateTime(datein.Year, datein.Month, datein.Day, datein.Hour, datein.Minute, 0)).TotalMinutes;

                    int sogoi = sophut / thoigian1goi; //so phut lam tron duoi

                    if (sogoi == 0)
                    {
                        // With no full block, the whole stay counts as one block only if it
                        // reaches thoigiantre minutes.
                        if (sophut % thoigian1goi >= thoigiantre)
                        {
                            sogoi += 1;
                        }
                    }
                    else
                    {
                        // After a full block, the leftover minutes are compared with tienmoban
                        // instead: with thoigian1goi 60 and 130 minutes, sogoi is 2, and the 10
                        // leftover minutes add a third block only if tienmoban is 10 or less.
                        if (sophut % thoigian1goi >= tienmoban)
                        {
                            sogoi += 1;
                        }
                    }

                    tienbanthuc = gia1h * sogoi;
                    tienbandalamtrong = tienbanthuc;

                    //ed 1goi
                    #endregion
                    break;
                case 2:
                    #region  tl
                    //theoluong

                    sophut = (int)(new DateTime(dateout.Year, dateout.Month, dateout.Day, dateout.Hour, dateout.Minute, 0) - new DateTime(datein.Year, datein.Month, datein.Day, datein.Hour, datein.Minute, 0)).TotalMinutes;
                    // Thresholds are strict, so exactly 2.0 hours still uses donvilamtron.
                    double sogio = (new DateTime(dateout.Year, dateout.Month, dateout.Day, dateout.Hour, dateout.Minute, 0) - new DateTime(datein.Year, datein.Month, datein.Day, datein.Hour, datein.Minute, 0)).TotalHours;

                    // Here the settings fields act as rates: gia1h up to 1 hour, then
                    // donvilamtron, thoigiantre, tienmoban, and thoigian1goi above 4 hours.
                    int thanhtien = gia1h;
                    if (sogio > 1) thanhtien = donvilamtron;
                    if (sogio > 2) thanhtien = thoigiantre;
                    if (sogio > 3) thanhtien = tienmoban;
                    if (sogio > 4) thanhtien = thoigian1goi;
                    gia1h = thanhtien;
                    // The whole duration is billed at that one rate; 150 minutes at 30000 gives
                    // 75000.
                    tienbandalamtrong = sophut * (thanhtien) / 60;

                    //ed theoluong
                    #endregion
                    break;
            }
        }
    }
}
