using System;
using Raltavik;
using Xunit;

public class MahoaTests
{
    [Fact]
    public void MaHoa_then_GiaiMa_gives_the_text_back()
    {
        var m = new mahoa();
        string s = m.MaHoa("server=127.0.0.1;uid=root", 935, 5989);
        Assert.NotEqual("server=127.0.0.1;uid=root", s);
        Assert.Equal("server=127.0.0.1;uid=root", m.GiaiMa(s, 4055, 5989));
    }

    [Fact]
    public void MaHoa_refuses_a_character_the_modulus_cannot_carry()
    {
        var m = new mahoa();
        Assert.Equal("Pwd=m\u00e2t", m.GiaiMa(m.MaHoa("Pwd=m\u00e2t", 935, 5989), 4055, 5989));
        Assert.Throws<ArgumentOutOfRangeException>(() => m.MaHoa("Pwd=m\u1ead", 935, 5989));
    }
}
