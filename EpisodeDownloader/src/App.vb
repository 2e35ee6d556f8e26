''' <summary>
''' Holds application-wide settings as shared properties with defaults: identity, version text,
''' licensing type and web addresses. Some defaults are built from others when the class is first
''' used, so they do not follow later changes to the values they were built from.
''' </summary>
Public Class App
    Public Shared Property ShowEpisodes As Boolean = True   ''是否显示last episode时间（每周几，几点几分等等）
    Public Shared Property Debug As Boolean = True   '是否为测试版本，调试模式
    Public Shared Property ID As Integer = 2056
    Public Shared Property Name As String = "Episode Downloader" '应用程序名称
    Public Shared Property Version As String = "V3.1.6 (Build 07/19/2013)" '应用程序版本（格式e.g.V3.0 Rebuild 060712）
    Public Shared Property Copyright As String = "Copyright(c) Zenvitor All rights reserved"
    Public Shared Property SupportEmail As String = "support@vendor.example" '应用程序支持邮箱
    Public Shared Property Website As String = "http://www.product.example" '应用程序网址
    Public Shared Property VersionType As AppVersionType = AppVersionType.Unregister '版本类型（免费版、豪华版或社区版等等）
    ''' <summary>
    ''' Built once from the startup folder and the default Name; a startup folder of C:\Apps gives
    ''' C:\Apps\Episode Downloader.exe. Setting Name afterwards leaves this unchanged.
    ''' </summary>
    Public Shared Property AppNameStart As String = String.Format("{0}\{1}.exe", Application.StartupPath, Name) '启动程序名称

    Public Shared Property WebBuy As String = "http://www.product.example/episode-downloader-compare" '欲购买软件时的网址链接
    Public Shared Property WebDownload As String = "http://www.product.example/download-episodes" '下载页面链接
    Public Shared Property WebSupport As String = "http://www.product.example/download-episodes-support" '支持页面链接
    Public Shared Property VideoShareUrl As String = "http://www.share.example/share.php" '分享页面链接
    ''' <summary>
    ''' Name with spaces turned into hyphens and lowercased names the XML file, so the default Name
    ''' gives episode-downloader.xml. The next line uses the same rule, and both keep their first
    ''' value.
    ''' </summary>
    Public Shared Property WebUpdateAddress As String = String.Format("http://support.vendor.example/update/{0}.xml", Name.Replace(" ", "-").ToLower) '自动更新
    Public Shared Property WebLatestNews As String = String.Format("http://support.vendor.example/news/{0}.xml", Name.Replace(" ", "-").ToLower) '检查更新页面网址
    Public Shared Property WebUpgradeToDeluxe_Plimus As String = "https://www.plimus.com/jsp/buynow.jsp?contractId=CONTRACT_ID" '购买豪华版的Plimus链接
    Public Shared Property WebUpgradeToDeluxe_Paypal As String = "https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=BUTTON_ID" '购买豪华版的paypal链接
End Class
