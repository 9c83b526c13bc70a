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
}
