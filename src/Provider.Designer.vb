<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Provider
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ArcGIS_DarbAE_Q2_2011_NAVTQ_Eng")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ArcGIS_Imagery_World_2D")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ArcGIS_ShadedRelief_World_2D")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ArcGIS_StreetMap_World_2D")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ArcGIS_Topo_US_2D")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ArcGIS_World_Physical")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ArcGIS_World_Shaded_Relief")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ArcGIS_World_Street")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ArcGIS_World_Terrain_Base")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ArcGIS_World_Topo")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("AcrGIS", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10})
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("BingHybrid")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("BingMap")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("BingSatellite")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bing", New System.Windows.Forms.TreeNode() {TreeNode12, TreeNode13, TreeNode14})
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("CzechHistory")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("CzechHybrid")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("CzechMap")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("CzechSatellite")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("CzechTurist")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Czech", New System.Windows.Forms.TreeNode() {TreeNode16, TreeNode17, TreeNode18, TreeNode19, TreeNode20})
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("CloudMade")
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LatviaMap")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("MapBenderWMS")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SpainMap")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("TurkeyMap")
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("WikiMapia")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ETC", New System.Windows.Forms.TreeNode() {TreeNode22, TreeNode23, TreeNode24, TreeNode25, TreeNode26, TreeNode27})
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("GoogleHybrid")
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("GoogleMap")
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("GoogleSatellite")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("GoogleTerrain")
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Google", New System.Windows.Forms.TreeNode() {TreeNode29, TreeNode30, TreeNode31, TreeNode32})
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Lithuania3d")
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LithuaniaHybrid")
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LithuaniaHybridOld")
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LithuaniaMap")
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LithuaniaOrtoFoto")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LithuaniaOrtoFotoOld")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LithuaniaTOP50")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Lithuania", New System.Windows.Forms.TreeNode() {TreeNode34, TreeNode35, TreeNode36, TreeNode37, TreeNode38, TreeNode39, TreeNode40})
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("NearHybrid")
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("NearMap")
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("NearSatellite")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("NearMap", New System.Windows.Forms.TreeNode() {TreeNode42, TreeNode43, TreeNode44})
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OpenCycleLandscape")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OpenCycle")
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OpenCycleTransport")
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OpenSeaMapHybrid")
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OpenStreet4UMap")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OpenStreetMap")
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OpenStreetMapQuestHybrid")
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OpenStreetMapQuest")
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OpenStreetMapQuestSattelite")
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OpenStreetMap", New System.Windows.Forms.TreeNode() {TreeNode46, TreeNode47, TreeNode48, TreeNode49, TreeNode50, TreeNode51, TreeNode52, TreeNode53, TreeNode54})
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OviHybrid")
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OviMap")
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OviSatellite")
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OviTerrain")
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ovi", New System.Windows.Forms.TreeNode() {TreeNode56, TreeNode57, TreeNode58, TreeNode59})
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("YahooHybrid")
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("YahooMap")
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("YahooSatellite")
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Yahoo", New System.Windows.Forms.TreeNode() {TreeNode61, TreeNode62, TreeNode63})
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("YandexHybrid")
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("YandexMap")
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("YandexSatellite")
        Dim TreeNode68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Yandex", New System.Windows.Forms.TreeNode() {TreeNode65, TreeNode66, TreeNode67})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Provider))
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.SuspendLayout()
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.FullRowSelect = True
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "Node9"
        TreeNode1.Text = "ArcGIS_DarbAE_Q2_2011_NAVTQ_Eng"
        TreeNode2.Name = "Node11"
        TreeNode2.Text = "ArcGIS_Imagery_World_2D"
        TreeNode3.Name = "Node12"
        TreeNode3.Text = "ArcGIS_ShadedRelief_World_2D"
        TreeNode4.Name = "Node13"
        TreeNode4.Text = "ArcGIS_StreetMap_World_2D"
        TreeNode5.Name = "Node14"
        TreeNode5.Text = "ArcGIS_Topo_US_2D"
        TreeNode6.Name = "Node15"
        TreeNode6.Text = "ArcGIS_World_Physical"
        TreeNode7.Name = "Node16"
        TreeNode7.Text = "ArcGIS_World_Shaded_Relief"
        TreeNode8.Name = "Node17"
        TreeNode8.Text = "ArcGIS_World_Street"
        TreeNode9.Name = "Node18"
        TreeNode9.Text = "ArcGIS_World_Terrain_Base"
        TreeNode10.Name = "Node19"
        TreeNode10.Text = "ArcGIS_World_Topo"
        TreeNode11.Name = "Node0"
        TreeNode11.Text = "AcrGIS"
        TreeNode12.Name = "Node20"
        TreeNode12.Text = "BingHybrid"
        TreeNode13.Name = "Node21"
        TreeNode13.Text = "BingMap"
        TreeNode14.Name = "Node22"
        TreeNode14.Text = "BingSatellite"
        TreeNode15.Name = "Node1"
        TreeNode15.Text = "Bing"
        TreeNode16.Name = "Node0"
        TreeNode16.Text = "CzechHistory"
        TreeNode17.Name = "Node1"
        TreeNode17.Text = "CzechHybrid"
        TreeNode18.Name = "Node2"
        TreeNode18.Text = "CzechMap"
        TreeNode19.Name = "Node3"
        TreeNode19.Text = "CzechSatellite"
        TreeNode20.Name = "Node4"
        TreeNode20.Text = "CzechTurist"
        TreeNode21.Name = "Node2"
        TreeNode21.Text = "Czech"
        TreeNode22.Name = "Node5"
        TreeNode22.Text = "CloudMade"
        TreeNode23.Name = "Node6"
        TreeNode23.Text = "LatviaMap"
        TreeNode24.Name = "Node7"
        TreeNode24.Text = "MapBenderWMS"
        TreeNode25.Name = "Node8"
        TreeNode25.Text = "SpainMap"
        TreeNode26.Name = "Node10"
        TreeNode26.Text = "TurkeyMap"
        TreeNode27.Name = "Node11"
        TreeNode27.Text = "WikiMapia"
        TreeNode28.Name = "Node10"
        TreeNode28.Text = "ETC"
        TreeNode29.Name = "Node14"
        TreeNode29.Text = "GoogleHybrid"
        TreeNode30.Name = "Node15"
        TreeNode30.Text = "GoogleMap"
        TreeNode31.Name = "Node16"
        TreeNode31.Text = "GoogleSatellite"
        TreeNode32.Name = "Node17"
        TreeNode32.Text = "GoogleTerrain"
        TreeNode33.Name = "Node12"
        TreeNode33.Text = "Google"
        TreeNode34.Name = "Node19"
        TreeNode34.Text = "Lithuania3d"
        TreeNode35.Name = "Node20"
        TreeNode35.Text = "LithuaniaHybrid"
        TreeNode36.Name = "Node21"
        TreeNode36.Text = "LithuaniaHybridOld"
        TreeNode37.Name = "Node22"
        TreeNode37.Text = "LithuaniaMap"
        TreeNode38.Name = "Node23"
        TreeNode38.Text = "LithuaniaOrtoFoto"
        TreeNode39.Name = "Node24"
        TreeNode39.Text = "LithuaniaOrtoFotoOld"
        TreeNode40.Name = "Node26"
        TreeNode40.Text = "LithuaniaTOP50"
        TreeNode41.Name = "Node18"
        TreeNode41.Text = "Lithuania"
        TreeNode42.Name = "Node32"
        TreeNode42.Text = "NearHybrid"
        TreeNode43.Name = "Node33"
        TreeNode43.Text = "NearMap"
        TreeNode44.Name = "Node34"
        TreeNode44.Text = "NearSatellite"
        TreeNode45.Name = "Node27"
        TreeNode45.Text = "NearMap"
        TreeNode46.Name = "Node35"
        TreeNode46.Text = "OpenCycleLandscape"
        TreeNode47.Name = "Node36"
        TreeNode47.Text = "OpenCycle"
        TreeNode48.Name = "Node37"
        TreeNode48.Text = "OpenCycleTransport"
        TreeNode49.Name = "Node38"
        TreeNode49.Text = "OpenSeaMapHybrid"
        TreeNode50.Name = "Node39"
        TreeNode50.Text = "OpenStreet4UMap"
        TreeNode51.Name = "Node40"
        TreeNode51.Text = "OpenStreetMap"
        TreeNode52.Name = "Node41"
        TreeNode52.Text = "OpenStreetMapQuestHybrid"
        TreeNode53.Name = "Node42"
        TreeNode53.Text = "OpenStreetMapQuest"
        TreeNode54.Name = "Node43"
        TreeNode54.Text = "OpenStreetMapQuestSattelite"
        TreeNode55.Name = "Node28"
        TreeNode55.Text = "OpenStreetMap"
        TreeNode56.Name = "Node47"
        TreeNode56.Text = "OviHybrid"
        TreeNode57.Name = "Node48"
        TreeNode57.Text = "OviMap"
        TreeNode58.Name = "Node49"
        TreeNode58.Text = "OviSatellite"
        TreeNode59.Name = "Node50"
        TreeNode59.Text = "OviTerrain"
        TreeNode60.Name = "Node29"
        TreeNode60.Text = "Ovi"
        TreeNode61.Name = "Node51"
        TreeNode61.Text = "YahooHybrid"
        TreeNode62.Name = "Node52"
        TreeNode62.Text = "YahooMap"
        TreeNode63.Name = "Node53"
        TreeNode63.Text = "YahooSatellite"
        TreeNode64.Name = "Node30"
        TreeNode64.Text = "Yahoo"
        TreeNode65.Name = "Node54"
        TreeNode65.Text = "YandexHybrid"
        TreeNode66.Name = "Node55"
        TreeNode66.Text = "YandexMap"
        TreeNode67.Name = "Node56"
        TreeNode67.Text = "YandexSatellite"
        TreeNode68.Name = "Node31"
        TreeNode68.Text = "Yandex"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode11, TreeNode15, TreeNode21, TreeNode28, TreeNode33, TreeNode41, TreeNode45, TreeNode55, TreeNode60, TreeNode64, TreeNode68})
        Me.TreeView1.Size = New System.Drawing.Size(279, 485)
        Me.TreeView1.TabIndex = 0
        '
        'Provider
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(279, 485)
        Me.Controls.Add(Me.TreeView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Provider"
        Me.Text = "Map Provider"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
End Class
