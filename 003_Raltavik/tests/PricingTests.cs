using System;
using Raltavik;
using Xunit;

public class TienPhongTests
{
    // Section 0: hourly window off, night by length (12 h, 300000), days in 24-hour blocks at 500000.
    // Sections: hours 1/2/3 -> 100000/150000/200000; late night 1/2 h -> 50000/100000; late day 3/6 h -> 100000/200000.
    const string Gia = "0,0,0,0,22,12,300000,0,14,500000,0,0,12,0,0,0,0,0,0,12,0@1,2,3@100000,150000,200000@0@0@1,2@50000,100000@0@0@3,6@100000,200000";

    static Tien_phong Stay(DateTime vao, DateTime ra)
    {
        var tp = new Tien_phong();
        tp.set(Gia, vao, ra, 15, 10);
        return tp;
    }

    [Fact]
    public void Day_stay_bills_whole_days_and_the_late_surcharge()
    {
        var tp = Stay(new DateTime(2026, 3, 1, 14, 0, 0), new DateTime(2026, 3, 3, 16, 0, 0));
        Assert.Equal(2 * 500000 + 100000, tp.nghingay());
        Assert.Equal("2", tp.tien[3]);
    }

    [Fact]
    public void Hour_stay_rounds_minutes_and_is_chosen_when_cheapest()
    {
        var tp = Stay(new DateTime(2026, 3, 1, 14, 0, 0), new DateTime(2026, 3, 1, 16, 10, 0));
        Assert.Equal(150000, tp.nghigio());
        Assert.Equal(1, tp.auto());
        var longer = Stay(new DateTime(2026, 3, 1, 14, 0, 0), new DateTime(2026, 3, 1, 16, 20, 0));
        Assert.Equal(200000, longer.nghigio());
    }

    [Fact]
    public void Night_stay_bills_the_night_and_the_late_hours_after_it()
    {
        var tp = Stay(new DateTime(2026, 3, 1, 22, 0, 0), new DateTime(2026, 3, 2, 11, 30, 0));
        Assert.True(tp.theloai[2]);
        Assert.Equal(300000 + 100000, tp.nghidem());
    }

    [Fact]
    public void Week_stay_of_whole_weeks_is_billed_up_to_its_last_week()
    {
        var vao = new DateTime(2026, 3, 1, 14, 0, 0);
        var tp = Stay(vao, vao.AddDays(14));
        tp.nghituan();
        Assert.Equal("2", tp.tien[3]);
        Assert.Equal(vao.AddDays(14), tp.datetinhtien);
    }
}

public class TienBanTests
{
    [Fact]
    public void Per_minute_amount_is_rounded_up_or_to_nearest_unit()
    {
        var vao = new DateTime(2026, 3, 1, 20, 0, 0);
        var ra = vao.AddMinutes(25);
        Assert.Equal(28000, new Tien_ban("65000;1000;0;0;0", vao, ra).tienbandalamtrong);
        Assert.Equal(27000, new Tien_ban("65000;1000;1;0;0", vao, ra).tienbandalamtrong);
    }

    [Fact]
    public void Short_use_is_free_and_minimum_charge_applies()
    {
        var vao = new DateTime(2026, 3, 1, 20, 0, 0);
        Assert.Equal(0, new Tien_ban("60000;1000;0;10;20000", vao, vao.AddMinutes(5)).tienbandalamtrong);
        Assert.Equal(20000, new Tien_ban("60000;1000;0;10;20000", vao, vao.AddMinutes(15)).tienbandalamtrong);
    }
}
