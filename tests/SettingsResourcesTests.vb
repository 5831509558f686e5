Imports System.Drawing

Public Class SettingsResourcesTests

   <Fact>
   Public Sub StartSettingsHaveWorkingDefaultsAndSurviveASave()
      Dim s As New RENRIVO.My.MySettings()
      ' What MyApplication and stp's constructor read, each with the type the code uses.
      For Each n In {"requiresettingsupdate", "first", "sessionrestorestatus", "tabbing", "smoothscroll", "clipboardaccess", "webgl", "javascript", "html5audio", "websitedatabases", "html5appcache", "loadimages", "plugins", "hardwareacceleration"}
         Assert.IsType(Of Boolean)(s(n))
      Next
      For Each n In {"sessionrestoreurl", "proxyurl", "scss", "newua", "homepage"}
         Assert.IsType(Of String)(s(n))
      Next
      Assert.IsType(Of Integer)(s("proxyconfig"))
      Assert.Equal("True", s.Properties("first").DefaultValue)
      Assert.Equal("0", s.Properties("proxyconfig").DefaultValue)
      Assert.Equal("Mozilla/5.0 (Windows NT #) AppleWebKit/537.15 (KHTML, like Gecko) Chrome/18.0 RenriVo/$ Safari/537.15", s.Properties("newua").DefaultValue)
      Assert.True(New Uri(CStr(s.Properties("homepage").DefaultValue)).IsAbsoluteUri)
      Assert.NotNull(s.visitedurls)
      Assert.Equal(5, s.af.Columns.Count)
      Assert.Equal(65, s.transl.Count)

      ' A value changed and saved comes back in a new start, and those left at their default stay.
      Dim account = s.syncaccount
      s.syncaccount = "tester@localhost"
      s.Save()
      Try
         Dim again As New RENRIVO.My.MySettings()
         Assert.Equal("tester@localhost", again.syncaccount)
         Assert.Contains("$site", again.nf)
         Assert.Equal(65, again.transl.Count)
         Assert.Equal(11, again.paymentaf.Columns.Count)
      Finally
         s.syncaccount = account
         s.Save()
      End Try
   End Sub

   <Fact>
   Public Sub FirstFormsFindTheirResources()
      Assert.IsType(Of Icon)(RENRIVO.My.Resources.icon)
      For Each b In {RENRIVO.My.Resources.Border, RENRIVO.My.Resources.ChromeClose, RENRIVO.My.Resources.notificon, RENRIVO.My.Resources.page_normal, RENRIVO.My.Resources.reload}
         Assert.IsType(Of Bitmap)(b)
      Next
      Dim stp As New ComponentModel.ComponentResourceManager(GetType(RENRIVO.stp))
      Assert.IsType(Of Icon)(stp.GetObject("$this.Icon"))
      Assert.NotEmpty(stp.GetString("Label1.Text"))
      Dim tab As New ComponentModel.ComponentResourceManager(GetType(RENRIVO.newinstance))
      Assert.IsType(Of Bitmap)(tab.GetObject("options.Image"))
      Assert.NotEmpty(tab.GetString("notificationtext.Text"))
      Dim opener As New ComponentModel.ComponentResourceManager(GetType(RENRIVO.backupmanageropener))
      Assert.IsType(Of Icon)(opener.GetObject("$this.Icon"))
   End Sub

End Class
