<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BRIRARIX_Waermepumpe_Details
    Inherits System.Windows.Forms.Form

    Private _components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox1002 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2002 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.TextBox2031 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox1031 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.TextBox2030 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBox1030 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.TextBox2029 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBox1029 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.TextBox2028 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBox1028 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.TextBox2026 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TextBox1026 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.TextBox2024 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TextBox1024 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TextBox2020 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox1020 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TextBox2019 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox1019 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TextBox2018 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox1018 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.TextBox2017 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox1017 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TextBox2015 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox1015 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.TextBox2013 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox1013 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBox2009 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox1009 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox2008 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox1008 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBox2007 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox1007 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox2006 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox1006 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox2004 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1004 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.TextBox4005 = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TextBox3005 = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.TextBox4001 = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.TextBox3001 = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.TextBox2032 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.TextBox1032 = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.TextBox2021 = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.TextBox1021 = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.TextBox2010 = New System.Windows.Forms.TextBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.TextBox1010 = New System.Windows.Forms.TextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.TextBox2033 = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.TextBox1033 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.TextBox2022 = New System.Windows.Forms.TextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.TextBox1022 = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.TextBox2011 = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.TextBox1011 = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.TextBox2027 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TextBox1027 = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.TextBox2016 = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TextBox1016 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.TextBox2005 = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TextBox1005 = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.TextBox2025 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TextBox1025 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.TextBox2014 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TextBox1014 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.TextBox2003 = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TextBox1003 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.TextBox2023 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox1023 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.TextBox2012 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TextBox1012 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.TextBox2001 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TextBox1001 = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.TextBox2065 = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.TextBox1065 = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.GroupBox39 = New System.Windows.Forms.GroupBox()
        Me.TextBox2054 = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.TextBox1054 = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.GroupBox40 = New System.Windows.Forms.GroupBox()
        Me.TextBox2043 = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.TextBox1043 = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.TextBox2066 = New System.Windows.Forms.TextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.TextBox1066 = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.TextBox2055 = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.TextBox1055 = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.GroupBox43 = New System.Windows.Forms.GroupBox()
        Me.TextBox2044 = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.TextBox1044 = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.GroupBox44 = New System.Windows.Forms.GroupBox()
        Me.TextBox2060 = New System.Windows.Forms.TextBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.TextBox1060 = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.GroupBox45 = New System.Windows.Forms.GroupBox()
        Me.TextBox2049 = New System.Windows.Forms.TextBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.TextBox1049 = New System.Windows.Forms.TextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.TextBox2038 = New System.Windows.Forms.TextBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.TextBox1038 = New System.Windows.Forms.TextBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.TextBox2058 = New System.Windows.Forms.TextBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.TextBox1058 = New System.Windows.Forms.TextBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.GroupBox48 = New System.Windows.Forms.GroupBox()
        Me.TextBox2047 = New System.Windows.Forms.TextBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.TextBox1047 = New System.Windows.Forms.TextBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.GroupBox49 = New System.Windows.Forms.GroupBox()
        Me.TextBox2036 = New System.Windows.Forms.TextBox()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.TextBox1036 = New System.Windows.Forms.TextBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.GroupBox50 = New System.Windows.Forms.GroupBox()
        Me.TextBox2056 = New System.Windows.Forms.TextBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.TextBox1056 = New System.Windows.Forms.TextBox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.GroupBox51 = New System.Windows.Forms.GroupBox()
        Me.TextBox2045 = New System.Windows.Forms.TextBox()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.TextBox1045 = New System.Windows.Forms.TextBox()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.GroupBox52 = New System.Windows.Forms.GroupBox()
        Me.TextBox2034 = New System.Windows.Forms.TextBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.TextBox1034 = New System.Windows.Forms.TextBox()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.GroupBox53 = New System.Windows.Forms.GroupBox()
        Me.TextBox2064 = New System.Windows.Forms.TextBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.TextBox1064 = New System.Windows.Forms.TextBox()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.GroupBox54 = New System.Windows.Forms.GroupBox()
        Me.TextBox2063 = New System.Windows.Forms.TextBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.TextBox1063 = New System.Windows.Forms.TextBox()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.GroupBox55 = New System.Windows.Forms.GroupBox()
        Me.TextBox2062 = New System.Windows.Forms.TextBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.TextBox1062 = New System.Windows.Forms.TextBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.GroupBox56 = New System.Windows.Forms.GroupBox()
        Me.TextBox2061 = New System.Windows.Forms.TextBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.TextBox1061 = New System.Windows.Forms.TextBox()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.GroupBox57 = New System.Windows.Forms.GroupBox()
        Me.TextBox2059 = New System.Windows.Forms.TextBox()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.TextBox1059 = New System.Windows.Forms.TextBox()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.GroupBox58 = New System.Windows.Forms.GroupBox()
        Me.TextBox2057 = New System.Windows.Forms.TextBox()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.TextBox1057 = New System.Windows.Forms.TextBox()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.GroupBox59 = New System.Windows.Forms.GroupBox()
        Me.TextBox2053 = New System.Windows.Forms.TextBox()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.TextBox1053 = New System.Windows.Forms.TextBox()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.GroupBox60 = New System.Windows.Forms.GroupBox()
        Me.TextBox2052 = New System.Windows.Forms.TextBox()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.TextBox1052 = New System.Windows.Forms.TextBox()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.GroupBox61 = New System.Windows.Forms.GroupBox()
        Me.TextBox2051 = New System.Windows.Forms.TextBox()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.TextBox1051 = New System.Windows.Forms.TextBox()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.GroupBox62 = New System.Windows.Forms.GroupBox()
        Me.TextBox2050 = New System.Windows.Forms.TextBox()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.TextBox1050 = New System.Windows.Forms.TextBox()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.GroupBox63 = New System.Windows.Forms.GroupBox()
        Me.TextBox2048 = New System.Windows.Forms.TextBox()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.TextBox1048 = New System.Windows.Forms.TextBox()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.GroupBox64 = New System.Windows.Forms.GroupBox()
        Me.TextBox2046 = New System.Windows.Forms.TextBox()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.TextBox1046 = New System.Windows.Forms.TextBox()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.GroupBox65 = New System.Windows.Forms.GroupBox()
        Me.TextBox2042 = New System.Windows.Forms.TextBox()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.TextBox1042 = New System.Windows.Forms.TextBox()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.GroupBox66 = New System.Windows.Forms.GroupBox()
        Me.TextBox2041 = New System.Windows.Forms.TextBox()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.TextBox1041 = New System.Windows.Forms.TextBox()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.GroupBox67 = New System.Windows.Forms.GroupBox()
        Me.TextBox2040 = New System.Windows.Forms.TextBox()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.TextBox1040 = New System.Windows.Forms.TextBox()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.GroupBox68 = New System.Windows.Forms.GroupBox()
        Me.TextBox2039 = New System.Windows.Forms.TextBox()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.TextBox1039 = New System.Windows.Forms.TextBox()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.GroupBox69 = New System.Windows.Forms.GroupBox()
        Me.TextBox2037 = New System.Windows.Forms.TextBox()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.TextBox1037 = New System.Windows.Forms.TextBox()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.GroupBox70 = New System.Windows.Forms.GroupBox()
        Me.TextBox2035 = New System.Windows.Forms.TextBox()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.TextBox1035 = New System.Windows.Forms.TextBox()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.GroupBox74 = New System.Windows.Forms.GroupBox()
        Me.TextBox4009 = New System.Windows.Forms.TextBox()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.TextBox3009 = New System.Windows.Forms.TextBox()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.GroupBox75 = New System.Windows.Forms.GroupBox()
        Me.TextBox4007 = New System.Windows.Forms.TextBox()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.TextBox3007 = New System.Windows.Forms.TextBox()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.GroupBox76 = New System.Windows.Forms.GroupBox()
        Me.TextBox4008 = New System.Windows.Forms.TextBox()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.TextBox3008 = New System.Windows.Forms.TextBox()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.GroupBox77 = New System.Windows.Forms.GroupBox()
        Me.TextBox4010 = New System.Windows.Forms.TextBox()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.TextBox3010 = New System.Windows.Forms.TextBox()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.GroupBox78 = New System.Windows.Forms.GroupBox()
        Me.TextBox4006 = New System.Windows.Forms.TextBox()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.TextBox3006 = New System.Windows.Forms.TextBox()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.GroupBox73 = New System.Windows.Forms.GroupBox()
        Me.TextBox4004 = New System.Windows.Forms.TextBox()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.TextBox3004 = New System.Windows.Forms.TextBox()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.GroupBox72 = New System.Windows.Forms.GroupBox()
        Me.TextBox4002 = New System.Windows.Forms.TextBox()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.TextBox3002 = New System.Windows.Forms.TextBox()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.GroupBox71 = New System.Windows.Forms.GroupBox()
        Me.TextBox4003 = New System.Windows.Forms.TextBox()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.TextBox3003 = New System.Windows.Forms.TextBox()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        Me.GroupBox53.SuspendLayout()
        Me.GroupBox54.SuspendLayout()
        Me.GroupBox55.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me.GroupBox59.SuspendLayout()
        Me.GroupBox60.SuspendLayout()
        Me.GroupBox61.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.GroupBox63.SuspendLayout()
        Me.GroupBox64.SuspendLayout()
        Me.GroupBox65.SuspendLayout()
        Me.GroupBox66.SuspendLayout()
        Me.GroupBox67.SuspendLayout()
        Me.GroupBox68.SuspendLayout()
        Me.GroupBox69.SuspendLayout()
        Me.GroupBox70.SuspendLayout()
        Me.GroupBox74.SuspendLayout()
        Me.GroupBox75.SuspendLayout()
        Me.GroupBox76.SuspendLayout()
        Me.GroupBox77.SuspendLayout()
        Me.GroupBox78.SuspendLayout()
        Me.GroupBox73.SuspendLayout()
        Me.GroupBox72.SuspendLayout()
        Me.GroupBox71.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(757, 697)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(170, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(79, 23)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(88, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(79, 23)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 700)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox14)
        Me.GroupBox1.Controls.Add(Me.GroupBox15)
        Me.GroupBox1.Controls.Add(Me.GroupBox16)
        Me.GroupBox1.Controls.Add(Me.GroupBox17)
        Me.GroupBox1.Controls.Add(Me.GroupBox18)
        Me.GroupBox1.Controls.Add(Me.GroupBox19)
        Me.GroupBox1.Controls.Add(Me.GroupBox8)
        Me.GroupBox1.Controls.Add(Me.GroupBox9)
        Me.GroupBox1.Controls.Add(Me.GroupBox10)
        Me.GroupBox1.Controls.Add(Me.GroupBox11)
        Me.GroupBox1.Controls.Add(Me.GroupBox12)
        Me.GroupBox1.Controls.Add(Me.GroupBox13)
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox33)
        Me.GroupBox1.Controls.Add(Me.GroupBox34)
        Me.GroupBox1.Controls.Add(Me.GroupBox35)
        Me.GroupBox1.Controls.Add(Me.GroupBox30)
        Me.GroupBox1.Controls.Add(Me.GroupBox31)
        Me.GroupBox1.Controls.Add(Me.GroupBox32)
        Me.GroupBox1.Controls.Add(Me.GroupBox27)
        Me.GroupBox1.Controls.Add(Me.GroupBox28)
        Me.GroupBox1.Controls.Add(Me.GroupBox29)
        Me.GroupBox1.Controls.Add(Me.GroupBox24)
        Me.GroupBox1.Controls.Add(Me.GroupBox25)
        Me.GroupBox1.Controls.Add(Me.GroupBox26)
        Me.GroupBox1.Controls.Add(Me.GroupBox21)
        Me.GroupBox1.Controls.Add(Me.GroupBox22)
        Me.GroupBox1.Controls.Add(Me.GroupBox23)
        Me.GroupBox1.Controls.Add(Me.GroupBox36)
        Me.GroupBox1.Controls.Add(Me.GroupBox39)
        Me.GroupBox1.Controls.Add(Me.GroupBox40)
        Me.GroupBox1.Controls.Add(Me.GroupBox41)
        Me.GroupBox1.Controls.Add(Me.GroupBox42)
        Me.GroupBox1.Controls.Add(Me.GroupBox43)
        Me.GroupBox1.Controls.Add(Me.GroupBox44)
        Me.GroupBox1.Controls.Add(Me.GroupBox45)
        Me.GroupBox1.Controls.Add(Me.GroupBox46)
        Me.GroupBox1.Controls.Add(Me.GroupBox47)
        Me.GroupBox1.Controls.Add(Me.GroupBox48)
        Me.GroupBox1.Controls.Add(Me.GroupBox49)
        Me.GroupBox1.Controls.Add(Me.GroupBox50)
        Me.GroupBox1.Controls.Add(Me.GroupBox51)
        Me.GroupBox1.Controls.Add(Me.GroupBox52)
        Me.GroupBox1.Controls.Add(Me.GroupBox53)
        Me.GroupBox1.Controls.Add(Me.GroupBox54)
        Me.GroupBox1.Controls.Add(Me.GroupBox55)
        Me.GroupBox1.Controls.Add(Me.GroupBox56)
        Me.GroupBox1.Controls.Add(Me.GroupBox57)
        Me.GroupBox1.Controls.Add(Me.GroupBox58)
        Me.GroupBox1.Controls.Add(Me.GroupBox59)
        Me.GroupBox1.Controls.Add(Me.GroupBox60)
        Me.GroupBox1.Controls.Add(Me.GroupBox61)
        Me.GroupBox1.Controls.Add(Me.GroupBox62)
        Me.GroupBox1.Controls.Add(Me.GroupBox63)
        Me.GroupBox1.Controls.Add(Me.GroupBox64)
        Me.GroupBox1.Controls.Add(Me.GroupBox65)
        Me.GroupBox1.Controls.Add(Me.GroupBox66)
        Me.GroupBox1.Controls.Add(Me.GroupBox67)
        Me.GroupBox1.Controls.Add(Me.GroupBox68)
        Me.GroupBox1.Controls.Add(Me.GroupBox69)
        Me.GroupBox1.Controls.Add(Me.GroupBox70)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(914, 492)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Heizen"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.GroupBox37)
        Me.GroupBox20.Controls.Add(Me.GroupBox38)
        Me.GroupBox20.Controls.Add(Me.GroupBox74)
        Me.GroupBox20.Controls.Add(Me.GroupBox75)
        Me.GroupBox20.Controls.Add(Me.GroupBox76)
        Me.GroupBox20.Controls.Add(Me.GroupBox77)
        Me.GroupBox20.Controls.Add(Me.GroupBox78)
        Me.GroupBox20.Controls.Add(Me.GroupBox73)
        Me.GroupBox20.Controls.Add(Me.GroupBox72)
        Me.GroupBox20.Controls.Add(Me.GroupBox71)
        Me.GroupBox20.Location = New System.Drawing.Point(12, 512)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(422, 180)
        Me.GroupBox20.TabIndex = 5
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Kühlen"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(446, 522)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(480, 60)
        Me.Label15.TabIndex = 6
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox1002)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TextBox2002)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(88, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(4, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "A-15/W35"
        '
        'TextBox1002
        '
        Me.TextBox1002.BackColor = System.Drawing.Color.White
        Me.TextBox1002.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1002.MaxLength = 7
        Me.TextBox1002.Name = "TextBox1002"
        Me.TextBox1002.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1002.TabIndex = 1
        Me.TextBox1002.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(50, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "kW"
        '
        'TextBox2002
        '
        Me.TextBox2002.BackColor = System.Drawing.Color.White
        Me.TextBox2002.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2002.MaxLength = 7
        Me.TextBox2002.Name = "TextBox2002"
        Me.TextBox2002.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2002.TabIndex = 3
        Me.TextBox2002.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(50, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "COP"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.TextBox2031)
        Me.GroupBox14.Controls.Add(Me.Label40)
        Me.GroupBox14.Controls.Add(Me.TextBox1031)
        Me.GroupBox14.Controls.Add(Me.Label41)
        Me.GroupBox14.Controls.Add(Me.Label42)
        Me.GroupBox14.Location = New System.Drawing.Point(662, 174)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox14.TabIndex = 11
        Me.GroupBox14.TabStop = False
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(4, 14)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(70, 13)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "A20/W55"
        '
        'TextBox1031
        '
        Me.TextBox1031.BackColor = System.Drawing.Color.White
        Me.TextBox1031.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1031.MaxLength = 7
        Me.TextBox1031.Name = "TextBox1031"
        Me.TextBox1031.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1031.TabIndex = 1
        Me.TextBox1031.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(50, 32)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(24, 13)
        Me.Label41.TabIndex = 2
        Me.Label41.Text = "kW"
        '
        'TextBox2031
        '
        Me.TextBox2031.BackColor = System.Drawing.Color.White
        Me.TextBox2031.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2031.MaxLength = 7
        Me.TextBox2031.Name = "TextBox2031"
        Me.TextBox2031.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2031.TabIndex = 3
        Me.TextBox2031.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(50, 54)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(24, 13)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "COP"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.TextBox2030)
        Me.GroupBox15.Controls.Add(Me.Label43)
        Me.GroupBox15.Controls.Add(Me.TextBox1030)
        Me.GroupBox15.Controls.Add(Me.Label44)
        Me.GroupBox15.Controls.Add(Me.Label45)
        Me.GroupBox15.Location = New System.Drawing.Point(580, 174)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox15.TabIndex = 12
        Me.GroupBox15.TabStop = False
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(4, 14)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(70, 13)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "A10/W55"
        '
        'TextBox1030
        '
        Me.TextBox1030.BackColor = System.Drawing.Color.White
        Me.TextBox1030.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1030.MaxLength = 7
        Me.TextBox1030.Name = "TextBox1030"
        Me.TextBox1030.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1030.TabIndex = 1
        Me.TextBox1030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(50, 32)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(24, 13)
        Me.Label44.TabIndex = 2
        Me.Label44.Text = "kW"
        '
        'TextBox2030
        '
        Me.TextBox2030.BackColor = System.Drawing.Color.White
        Me.TextBox2030.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2030.MaxLength = 7
        Me.TextBox2030.Name = "TextBox2030"
        Me.TextBox2030.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2030.TabIndex = 3
        Me.TextBox2030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(50, 54)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(24, 13)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "COP"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.TextBox2029)
        Me.GroupBox16.Controls.Add(Me.Label46)
        Me.GroupBox16.Controls.Add(Me.TextBox1029)
        Me.GroupBox16.Controls.Add(Me.Label47)
        Me.GroupBox16.Controls.Add(Me.Label48)
        Me.GroupBox16.Location = New System.Drawing.Point(498, 174)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox16.TabIndex = 13
        Me.GroupBox16.TabStop = False
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(4, 14)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(70, 13)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "A7/W55"
        '
        'TextBox1029
        '
        Me.TextBox1029.BackColor = System.Drawing.Color.White
        Me.TextBox1029.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1029.MaxLength = 7
        Me.TextBox1029.Name = "TextBox1029"
        Me.TextBox1029.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1029.TabIndex = 1
        Me.TextBox1029.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(50, 32)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(24, 13)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "kW"
        '
        'TextBox2029
        '
        Me.TextBox2029.BackColor = System.Drawing.Color.White
        Me.TextBox2029.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2029.MaxLength = 7
        Me.TextBox2029.Name = "TextBox2029"
        Me.TextBox2029.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2029.TabIndex = 3
        Me.TextBox2029.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(50, 54)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(24, 13)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "COP"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.TextBox2028)
        Me.GroupBox17.Controls.Add(Me.Label49)
        Me.GroupBox17.Controls.Add(Me.TextBox1028)
        Me.GroupBox17.Controls.Add(Me.Label50)
        Me.GroupBox17.Controls.Add(Me.Label51)
        Me.GroupBox17.Location = New System.Drawing.Point(416, 174)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox17.TabIndex = 14
        Me.GroupBox17.TabStop = False
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(4, 14)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(70, 13)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "A2/W55"
        '
        'TextBox1028
        '
        Me.TextBox1028.BackColor = System.Drawing.Color.White
        Me.TextBox1028.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1028.MaxLength = 7
        Me.TextBox1028.Name = "TextBox1028"
        Me.TextBox1028.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1028.TabIndex = 1
        Me.TextBox1028.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(50, 32)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(24, 13)
        Me.Label50.TabIndex = 2
        Me.Label50.Text = "kW"
        '
        'TextBox2028
        '
        Me.TextBox2028.BackColor = System.Drawing.Color.White
        Me.TextBox2028.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2028.MaxLength = 7
        Me.TextBox2028.Name = "TextBox2028"
        Me.TextBox2028.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2028.TabIndex = 3
        Me.TextBox2028.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(50, 54)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(24, 13)
        Me.Label49.TabIndex = 4
        Me.Label49.Text = "COP"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.TextBox2026)
        Me.GroupBox18.Controls.Add(Me.Label52)
        Me.GroupBox18.Controls.Add(Me.TextBox1026)
        Me.GroupBox18.Controls.Add(Me.Label53)
        Me.GroupBox18.Controls.Add(Me.Label54)
        Me.GroupBox18.Location = New System.Drawing.Point(252, 174)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox18.TabIndex = 15
        Me.GroupBox18.TabStop = False
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(4, 14)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(70, 13)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "A-7/W55"
        '
        'TextBox1026
        '
        Me.TextBox1026.BackColor = System.Drawing.Color.White
        Me.TextBox1026.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1026.MaxLength = 7
        Me.TextBox1026.Name = "TextBox1026"
        Me.TextBox1026.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1026.TabIndex = 1
        Me.TextBox1026.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(50, 32)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(24, 13)
        Me.Label53.TabIndex = 2
        Me.Label53.Text = "kW"
        '
        'TextBox2026
        '
        Me.TextBox2026.BackColor = System.Drawing.Color.White
        Me.TextBox2026.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2026.MaxLength = 7
        Me.TextBox2026.Name = "TextBox2026"
        Me.TextBox2026.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2026.TabIndex = 3
        Me.TextBox2026.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(50, 54)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(24, 13)
        Me.Label52.TabIndex = 4
        Me.Label52.Text = "COP"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.TextBox2024)
        Me.GroupBox19.Controls.Add(Me.Label55)
        Me.GroupBox19.Controls.Add(Me.TextBox1024)
        Me.GroupBox19.Controls.Add(Me.Label56)
        Me.GroupBox19.Controls.Add(Me.Label57)
        Me.GroupBox19.Location = New System.Drawing.Point(88, 174)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox19.TabIndex = 16
        Me.GroupBox19.TabStop = False
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(4, 14)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(70, 13)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "A-15/W55"
        '
        'TextBox1024
        '
        Me.TextBox1024.BackColor = System.Drawing.Color.White
        Me.TextBox1024.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1024.MaxLength = 7
        Me.TextBox1024.Name = "TextBox1024"
        Me.TextBox1024.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1024.TabIndex = 1
        Me.TextBox1024.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(50, 32)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(24, 13)
        Me.Label56.TabIndex = 2
        Me.Label56.Text = "kW"
        '
        'TextBox2024
        '
        Me.TextBox2024.BackColor = System.Drawing.Color.White
        Me.TextBox2024.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2024.MaxLength = 7
        Me.TextBox2024.Name = "TextBox2024"
        Me.TextBox2024.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2024.TabIndex = 3
        Me.TextBox2024.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(50, 54)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(24, 13)
        Me.Label55.TabIndex = 4
        Me.Label55.Text = "COP"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TextBox2020)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.TextBox1020)
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Location = New System.Drawing.Point(662, 96)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox8.TabIndex = 17
        Me.GroupBox8.TabStop = False
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(4, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "A20/W45"
        '
        'TextBox1020
        '
        Me.TextBox1020.BackColor = System.Drawing.Color.White
        Me.TextBox1020.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1020.MaxLength = 7
        Me.TextBox1020.Name = "TextBox1020"
        Me.TextBox1020.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1020.TabIndex = 1
        Me.TextBox1020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(50, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 13)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "kW"
        '
        'TextBox2020
        '
        Me.TextBox2020.BackColor = System.Drawing.Color.White
        Me.TextBox2020.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2020.MaxLength = 7
        Me.TextBox2020.Name = "TextBox2020"
        Me.TextBox2020.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2020.TabIndex = 3
        Me.TextBox2020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(50, 54)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "COP"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TextBox2019)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Controls.Add(Me.TextBox1019)
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.GroupBox9.Controls.Add(Me.Label25)
        Me.GroupBox9.Location = New System.Drawing.Point(580, 96)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox9.TabIndex = 18
        Me.GroupBox9.TabStop = False
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(4, 14)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "A10/W45"
        '
        'TextBox1019
        '
        Me.TextBox1019.BackColor = System.Drawing.Color.White
        Me.TextBox1019.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1019.MaxLength = 7
        Me.TextBox1019.Name = "TextBox1019"
        Me.TextBox1019.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1019.TabIndex = 1
        Me.TextBox1019.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(50, 32)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(24, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "kW"
        '
        'TextBox2019
        '
        Me.TextBox2019.BackColor = System.Drawing.Color.White
        Me.TextBox2019.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2019.MaxLength = 7
        Me.TextBox2019.Name = "TextBox2019"
        Me.TextBox2019.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2019.TabIndex = 3
        Me.TextBox2019.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(50, 54)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 13)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "COP"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TextBox2018)
        Me.GroupBox10.Controls.Add(Me.Label26)
        Me.GroupBox10.Controls.Add(Me.TextBox1018)
        Me.GroupBox10.Controls.Add(Me.Label27)
        Me.GroupBox10.Controls.Add(Me.Label28)
        Me.GroupBox10.Location = New System.Drawing.Point(498, 96)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox10.TabIndex = 19
        Me.GroupBox10.TabStop = False
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(4, 14)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "A7/W45"
        '
        'TextBox1018
        '
        Me.TextBox1018.BackColor = System.Drawing.Color.White
        Me.TextBox1018.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1018.MaxLength = 7
        Me.TextBox1018.Name = "TextBox1018"
        Me.TextBox1018.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1018.TabIndex = 1
        Me.TextBox1018.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(50, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(24, 13)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "kW"
        '
        'TextBox2018
        '
        Me.TextBox2018.BackColor = System.Drawing.Color.White
        Me.TextBox2018.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2018.MaxLength = 7
        Me.TextBox2018.Name = "TextBox2018"
        Me.TextBox2018.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2018.TabIndex = 3
        Me.TextBox2018.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(50, 54)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 13)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "COP"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBox2017)
        Me.GroupBox11.Controls.Add(Me.Label29)
        Me.GroupBox11.Controls.Add(Me.TextBox1017)
        Me.GroupBox11.Controls.Add(Me.Label30)
        Me.GroupBox11.Controls.Add(Me.Label33)
        Me.GroupBox11.Location = New System.Drawing.Point(416, 96)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox11.TabIndex = 20
        Me.GroupBox11.TabStop = False
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(4, 14)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(70, 13)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "A2/W45"
        '
        'TextBox1017
        '
        Me.TextBox1017.BackColor = System.Drawing.Color.White
        Me.TextBox1017.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1017.MaxLength = 7
        Me.TextBox1017.Name = "TextBox1017"
        Me.TextBox1017.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1017.TabIndex = 1
        Me.TextBox1017.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(50, 32)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(24, 13)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "kW"
        '
        'TextBox2017
        '
        Me.TextBox2017.BackColor = System.Drawing.Color.White
        Me.TextBox2017.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2017.MaxLength = 7
        Me.TextBox2017.Name = "TextBox2017"
        Me.TextBox2017.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2017.TabIndex = 3
        Me.TextBox2017.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(50, 54)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 13)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "COP"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TextBox2015)
        Me.GroupBox12.Controls.Add(Me.Label34)
        Me.GroupBox12.Controls.Add(Me.TextBox1015)
        Me.GroupBox12.Controls.Add(Me.Label35)
        Me.GroupBox12.Controls.Add(Me.Label36)
        Me.GroupBox12.Location = New System.Drawing.Point(252, 96)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox12.TabIndex = 21
        Me.GroupBox12.TabStop = False
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(4, 14)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(70, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "A-7/W45"
        '
        'TextBox1015
        '
        Me.TextBox1015.BackColor = System.Drawing.Color.White
        Me.TextBox1015.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1015.MaxLength = 7
        Me.TextBox1015.Name = "TextBox1015"
        Me.TextBox1015.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1015.TabIndex = 1
        Me.TextBox1015.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(50, 32)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(24, 13)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "kW"
        '
        'TextBox2015
        '
        Me.TextBox2015.BackColor = System.Drawing.Color.White
        Me.TextBox2015.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2015.MaxLength = 7
        Me.TextBox2015.Name = "TextBox2015"
        Me.TextBox2015.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2015.TabIndex = 3
        Me.TextBox2015.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(50, 54)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(24, 13)
        Me.Label34.TabIndex = 4
        Me.Label34.Text = "COP"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.TextBox2013)
        Me.GroupBox13.Controls.Add(Me.Label37)
        Me.GroupBox13.Controls.Add(Me.TextBox1013)
        Me.GroupBox13.Controls.Add(Me.Label38)
        Me.GroupBox13.Controls.Add(Me.Label39)
        Me.GroupBox13.Location = New System.Drawing.Point(88, 96)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox13.TabIndex = 22
        Me.GroupBox13.TabStop = False
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(4, 14)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(70, 13)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "A-15/W45"
        '
        'TextBox1013
        '
        Me.TextBox1013.BackColor = System.Drawing.Color.White
        Me.TextBox1013.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1013.MaxLength = 7
        Me.TextBox1013.Name = "TextBox1013"
        Me.TextBox1013.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1013.TabIndex = 1
        Me.TextBox1013.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(50, 32)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(24, 13)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "kW"
        '
        'TextBox2013
        '
        Me.TextBox2013.BackColor = System.Drawing.Color.White
        Me.TextBox2013.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2013.MaxLength = 7
        Me.TextBox2013.Name = "TextBox2013"
        Me.TextBox2013.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2013.TabIndex = 3
        Me.TextBox2013.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(50, 54)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(24, 13)
        Me.Label37.TabIndex = 4
        Me.Label37.Text = "COP"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox2009)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.TextBox1009)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Location = New System.Drawing.Point(662, 18)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox7.TabIndex = 23
        Me.GroupBox7.TabStop = False
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(4, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "A20/W35"
        '
        'TextBox1009
        '
        Me.TextBox1009.BackColor = System.Drawing.Color.White
        Me.TextBox1009.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1009.MaxLength = 7
        Me.TextBox1009.Name = "TextBox1009"
        Me.TextBox1009.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1009.TabIndex = 1
        Me.TextBox1009.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(50, 32)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "kW"
        '
        'TextBox2009
        '
        Me.TextBox2009.BackColor = System.Drawing.Color.White
        Me.TextBox2009.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2009.MaxLength = 7
        Me.TextBox2009.Name = "TextBox2009"
        Me.TextBox2009.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2009.TabIndex = 3
        Me.TextBox2009.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(50, 54)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 13)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "COP"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBox2008)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.TextBox1008)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Location = New System.Drawing.Point(580, 18)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox6.TabIndex = 24
        Me.GroupBox6.TabStop = False
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(4, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "A10/W35"
        '
        'TextBox1008
        '
        Me.TextBox1008.BackColor = System.Drawing.Color.White
        Me.TextBox1008.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1008.MaxLength = 7
        Me.TextBox1008.Name = "TextBox1008"
        Me.TextBox1008.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1008.TabIndex = 1
        Me.TextBox1008.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(50, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "kW"
        '
        'TextBox2008
        '
        Me.TextBox2008.BackColor = System.Drawing.Color.White
        Me.TextBox2008.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2008.MaxLength = 7
        Me.TextBox2008.Name = "TextBox2008"
        Me.TextBox2008.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2008.TabIndex = 3
        Me.TextBox2008.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(50, 54)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "COP"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TextBox2007)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.TextBox1007)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Location = New System.Drawing.Point(498, 18)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox5.TabIndex = 25
        Me.GroupBox5.TabStop = False
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(4, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "A7/W35"
        '
        'TextBox1007
        '
        Me.TextBox1007.BackColor = System.Drawing.Color.White
        Me.TextBox1007.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1007.MaxLength = 7
        Me.TextBox1007.Name = "TextBox1007"
        Me.TextBox1007.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1007.TabIndex = 1
        Me.TextBox1007.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(50, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "kW"
        '
        'TextBox2007
        '
        Me.TextBox2007.BackColor = System.Drawing.Color.White
        Me.TextBox2007.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2007.MaxLength = 7
        Me.TextBox2007.Name = "TextBox2007"
        Me.TextBox2007.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2007.TabIndex = 3
        Me.TextBox2007.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(50, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "COP"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBox2006)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.TextBox1006)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Location = New System.Drawing.Point(416, 18)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox4.TabIndex = 26
        Me.GroupBox4.TabStop = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(4, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "A2/W35"
        '
        'TextBox1006
        '
        Me.TextBox1006.BackColor = System.Drawing.Color.White
        Me.TextBox1006.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1006.MaxLength = 7
        Me.TextBox1006.Name = "TextBox1006"
        Me.TextBox1006.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1006.TabIndex = 1
        Me.TextBox1006.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(50, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "kW"
        '
        'TextBox2006
        '
        Me.TextBox2006.BackColor = System.Drawing.Color.White
        Me.TextBox2006.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2006.MaxLength = 7
        Me.TextBox2006.Name = "TextBox2006"
        Me.TextBox2006.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2006.TabIndex = 3
        Me.TextBox2006.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(50, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "COP"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox2004)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.TextBox1004)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(252, 18)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(4, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "A-7/W35"
        '
        'TextBox1004
        '
        Me.TextBox1004.BackColor = System.Drawing.Color.White
        Me.TextBox1004.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1004.MaxLength = 7
        Me.TextBox1004.Name = "TextBox1004"
        Me.TextBox1004.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1004.TabIndex = 1
        Me.TextBox1004.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(50, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "kW"
        '
        'TextBox2004
        '
        Me.TextBox2004.BackColor = System.Drawing.Color.White
        Me.TextBox2004.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2004.MaxLength = 7
        Me.TextBox2004.Name = "TextBox2004"
        Me.TextBox2004.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2004.TabIndex = 3
        Me.TextBox2004.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(50, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "COP"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.TextBox4005)
        Me.GroupBox37.Controls.Add(Me.Label106)
        Me.GroupBox37.Controls.Add(Me.TextBox3005)
        Me.GroupBox37.Controls.Add(Me.Label107)
        Me.GroupBox37.Controls.Add(Me.Label108)
        Me.GroupBox37.Location = New System.Drawing.Point(334, 18)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox37.TabIndex = 28
        Me.GroupBox37.TabStop = False
        '
        'Label108
        '
        Me.Label108.Location = New System.Drawing.Point(4, 14)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(70, 13)
        Me.Label108.TabIndex = 0
        Me.Label108.Text = "A35/W18"
        '
        'TextBox3005
        '
        Me.TextBox3005.BackColor = System.Drawing.Color.White
        Me.TextBox3005.Location = New System.Drawing.Point(4, 29)
        Me.TextBox3005.MaxLength = 7
        Me.TextBox3005.Name = "TextBox3005"
        Me.TextBox3005.Size = New System.Drawing.Size(44, 20)
        Me.TextBox3005.TabIndex = 1
        Me.TextBox3005.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(50, 32)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(24, 13)
        Me.Label107.TabIndex = 2
        Me.Label107.Text = "kW"
        '
        'TextBox4005
        '
        Me.TextBox4005.BackColor = System.Drawing.Color.White
        Me.TextBox4005.Location = New System.Drawing.Point(4, 51)
        Me.TextBox4005.MaxLength = 7
        Me.TextBox4005.Name = "TextBox4005"
        Me.TextBox4005.Size = New System.Drawing.Size(44, 20)
        Me.TextBox4005.TabIndex = 3
        Me.TextBox4005.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(50, 54)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(24, 13)
        Me.Label106.TabIndex = 4
        Me.Label106.Text = "EER"
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.TextBox4001)
        Me.GroupBox38.Controls.Add(Me.Label110)
        Me.GroupBox38.Controls.Add(Me.TextBox3001)
        Me.GroupBox38.Controls.Add(Me.Label111)
        Me.GroupBox38.Controls.Add(Me.Label112)
        Me.GroupBox38.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox38.TabIndex = 29
        Me.GroupBox38.TabStop = False
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(4, 14)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(70, 13)
        Me.Label112.TabIndex = 0
        Me.Label112.Text = "A20/W18"
        '
        'TextBox3001
        '
        Me.TextBox3001.BackColor = System.Drawing.Color.White
        Me.TextBox3001.Location = New System.Drawing.Point(4, 29)
        Me.TextBox3001.MaxLength = 7
        Me.TextBox3001.Name = "TextBox3001"
        Me.TextBox3001.Size = New System.Drawing.Size(44, 20)
        Me.TextBox3001.TabIndex = 1
        Me.TextBox3001.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(50, 32)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(24, 13)
        Me.Label111.TabIndex = 2
        Me.Label111.Text = "kW"
        '
        'TextBox4001
        '
        Me.TextBox4001.BackColor = System.Drawing.Color.White
        Me.TextBox4001.Location = New System.Drawing.Point(4, 51)
        Me.TextBox4001.MaxLength = 7
        Me.TextBox4001.Name = "TextBox4001"
        Me.TextBox4001.Size = New System.Drawing.Size(44, 20)
        Me.TextBox4001.TabIndex = 3
        Me.TextBox4001.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(50, 54)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(24, 13)
        Me.Label110.TabIndex = 4
        Me.Label110.Text = "EER"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.TextBox2032)
        Me.GroupBox33.Controls.Add(Me.Label92)
        Me.GroupBox33.Controls.Add(Me.TextBox1032)
        Me.GroupBox33.Controls.Add(Me.Label93)
        Me.GroupBox33.Controls.Add(Me.Label94)
        Me.GroupBox33.Location = New System.Drawing.Point(744, 174)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox33.TabIndex = 30
        Me.GroupBox33.TabStop = False
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(4, 14)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(70, 13)
        Me.Label94.TabIndex = 0
        Me.Label94.Text = "A30/W55"
        '
        'TextBox1032
        '
        Me.TextBox1032.BackColor = System.Drawing.Color.White
        Me.TextBox1032.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1032.MaxLength = 7
        Me.TextBox1032.Name = "TextBox1032"
        Me.TextBox1032.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1032.TabIndex = 1
        Me.TextBox1032.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(50, 32)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(24, 13)
        Me.Label93.TabIndex = 2
        Me.Label93.Text = "kW"
        '
        'TextBox2032
        '
        Me.TextBox2032.BackColor = System.Drawing.Color.White
        Me.TextBox2032.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2032.MaxLength = 7
        Me.TextBox2032.Name = "TextBox2032"
        Me.TextBox2032.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2032.TabIndex = 3
        Me.TextBox2032.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(50, 54)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(24, 13)
        Me.Label92.TabIndex = 4
        Me.Label92.Text = "COP"
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.TextBox2021)
        Me.GroupBox34.Controls.Add(Me.Label95)
        Me.GroupBox34.Controls.Add(Me.TextBox1021)
        Me.GroupBox34.Controls.Add(Me.Label96)
        Me.GroupBox34.Controls.Add(Me.Label97)
        Me.GroupBox34.Location = New System.Drawing.Point(744, 96)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox34.TabIndex = 31
        Me.GroupBox34.TabStop = False
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(4, 14)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(70, 13)
        Me.Label97.TabIndex = 0
        Me.Label97.Text = "A30/W45"
        '
        'TextBox1021
        '
        Me.TextBox1021.BackColor = System.Drawing.Color.White
        Me.TextBox1021.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1021.MaxLength = 7
        Me.TextBox1021.Name = "TextBox1021"
        Me.TextBox1021.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1021.TabIndex = 1
        Me.TextBox1021.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(50, 32)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(24, 13)
        Me.Label96.TabIndex = 2
        Me.Label96.Text = "kW"
        '
        'TextBox2021
        '
        Me.TextBox2021.BackColor = System.Drawing.Color.White
        Me.TextBox2021.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2021.MaxLength = 7
        Me.TextBox2021.Name = "TextBox2021"
        Me.TextBox2021.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2021.TabIndex = 3
        Me.TextBox2021.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(50, 54)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(24, 13)
        Me.Label95.TabIndex = 4
        Me.Label95.Text = "COP"
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.TextBox2010)
        Me.GroupBox35.Controls.Add(Me.Label98)
        Me.GroupBox35.Controls.Add(Me.TextBox1010)
        Me.GroupBox35.Controls.Add(Me.Label99)
        Me.GroupBox35.Controls.Add(Me.Label100)
        Me.GroupBox35.Location = New System.Drawing.Point(744, 18)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox35.TabIndex = 32
        Me.GroupBox35.TabStop = False
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(4, 14)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(70, 13)
        Me.Label100.TabIndex = 0
        Me.Label100.Text = "A30/W35"
        '
        'TextBox1010
        '
        Me.TextBox1010.BackColor = System.Drawing.Color.White
        Me.TextBox1010.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1010.MaxLength = 7
        Me.TextBox1010.Name = "TextBox1010"
        Me.TextBox1010.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1010.TabIndex = 1
        Me.TextBox1010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(50, 32)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(24, 13)
        Me.Label99.TabIndex = 2
        Me.Label99.Text = "kW"
        '
        'TextBox2010
        '
        Me.TextBox2010.BackColor = System.Drawing.Color.White
        Me.TextBox2010.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2010.MaxLength = 7
        Me.TextBox2010.Name = "TextBox2010"
        Me.TextBox2010.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2010.TabIndex = 3
        Me.TextBox2010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(50, 54)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(24, 13)
        Me.Label98.TabIndex = 4
        Me.Label98.Text = "COP"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.TextBox2033)
        Me.GroupBox30.Controls.Add(Me.Label83)
        Me.GroupBox30.Controls.Add(Me.TextBox1033)
        Me.GroupBox30.Controls.Add(Me.Label84)
        Me.GroupBox30.Controls.Add(Me.Label85)
        Me.GroupBox30.Location = New System.Drawing.Point(826, 174)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox30.TabIndex = 33
        Me.GroupBox30.TabStop = False
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(4, 14)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(70, 13)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "A35/W55"
        '
        'TextBox1033
        '
        Me.TextBox1033.BackColor = System.Drawing.Color.White
        Me.TextBox1033.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1033.MaxLength = 7
        Me.TextBox1033.Name = "TextBox1033"
        Me.TextBox1033.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1033.TabIndex = 1
        Me.TextBox1033.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(50, 32)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(24, 13)
        Me.Label84.TabIndex = 2
        Me.Label84.Text = "kW"
        '
        'TextBox2033
        '
        Me.TextBox2033.BackColor = System.Drawing.Color.White
        Me.TextBox2033.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2033.MaxLength = 7
        Me.TextBox2033.Name = "TextBox2033"
        Me.TextBox2033.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2033.TabIndex = 3
        Me.TextBox2033.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(50, 54)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(24, 13)
        Me.Label83.TabIndex = 4
        Me.Label83.Text = "COP"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.TextBox2022)
        Me.GroupBox31.Controls.Add(Me.Label86)
        Me.GroupBox31.Controls.Add(Me.TextBox1022)
        Me.GroupBox31.Controls.Add(Me.Label87)
        Me.GroupBox31.Controls.Add(Me.Label88)
        Me.GroupBox31.Location = New System.Drawing.Point(826, 96)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox31.TabIndex = 34
        Me.GroupBox31.TabStop = False
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(4, 14)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(70, 13)
        Me.Label88.TabIndex = 0
        Me.Label88.Text = "A35/W45"
        '
        'TextBox1022
        '
        Me.TextBox1022.BackColor = System.Drawing.Color.White
        Me.TextBox1022.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1022.MaxLength = 7
        Me.TextBox1022.Name = "TextBox1022"
        Me.TextBox1022.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1022.TabIndex = 1
        Me.TextBox1022.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(50, 32)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(24, 13)
        Me.Label87.TabIndex = 2
        Me.Label87.Text = "kW"
        '
        'TextBox2022
        '
        Me.TextBox2022.BackColor = System.Drawing.Color.White
        Me.TextBox2022.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2022.MaxLength = 7
        Me.TextBox2022.Name = "TextBox2022"
        Me.TextBox2022.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2022.TabIndex = 3
        Me.TextBox2022.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(50, 54)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(24, 13)
        Me.Label86.TabIndex = 4
        Me.Label86.Text = "COP"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.TextBox2011)
        Me.GroupBox32.Controls.Add(Me.Label89)
        Me.GroupBox32.Controls.Add(Me.TextBox1011)
        Me.GroupBox32.Controls.Add(Me.Label90)
        Me.GroupBox32.Controls.Add(Me.Label91)
        Me.GroupBox32.Location = New System.Drawing.Point(826, 18)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox32.TabIndex = 35
        Me.GroupBox32.TabStop = False
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(4, 14)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(70, 13)
        Me.Label91.TabIndex = 0
        Me.Label91.Text = "A35/W35"
        '
        'TextBox1011
        '
        Me.TextBox1011.BackColor = System.Drawing.Color.White
        Me.TextBox1011.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1011.MaxLength = 7
        Me.TextBox1011.Name = "TextBox1011"
        Me.TextBox1011.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1011.TabIndex = 1
        Me.TextBox1011.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(50, 32)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(24, 13)
        Me.Label90.TabIndex = 2
        Me.Label90.Text = "kW"
        '
        'TextBox2011
        '
        Me.TextBox2011.BackColor = System.Drawing.Color.White
        Me.TextBox2011.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2011.MaxLength = 7
        Me.TextBox2011.Name = "TextBox2011"
        Me.TextBox2011.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2011.TabIndex = 3
        Me.TextBox2011.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(50, 54)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(24, 13)
        Me.Label89.TabIndex = 4
        Me.Label89.Text = "COP"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.TextBox2027)
        Me.GroupBox27.Controls.Add(Me.Label74)
        Me.GroupBox27.Controls.Add(Me.TextBox1027)
        Me.GroupBox27.Controls.Add(Me.Label75)
        Me.GroupBox27.Controls.Add(Me.Label76)
        Me.GroupBox27.Location = New System.Drawing.Point(334, 174)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox27.TabIndex = 36
        Me.GroupBox27.TabStop = False
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(4, 14)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(70, 13)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "A-5/W55"
        '
        'TextBox1027
        '
        Me.TextBox1027.BackColor = System.Drawing.Color.White
        Me.TextBox1027.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1027.MaxLength = 7
        Me.TextBox1027.Name = "TextBox1027"
        Me.TextBox1027.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1027.TabIndex = 1
        Me.TextBox1027.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(50, 32)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(24, 13)
        Me.Label75.TabIndex = 2
        Me.Label75.Text = "kW"
        '
        'TextBox2027
        '
        Me.TextBox2027.BackColor = System.Drawing.Color.White
        Me.TextBox2027.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2027.MaxLength = 7
        Me.TextBox2027.Name = "TextBox2027"
        Me.TextBox2027.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2027.TabIndex = 3
        Me.TextBox2027.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(50, 54)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(24, 13)
        Me.Label74.TabIndex = 4
        Me.Label74.Text = "COP"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.TextBox2016)
        Me.GroupBox28.Controls.Add(Me.Label77)
        Me.GroupBox28.Controls.Add(Me.TextBox1016)
        Me.GroupBox28.Controls.Add(Me.Label78)
        Me.GroupBox28.Controls.Add(Me.Label79)
        Me.GroupBox28.Location = New System.Drawing.Point(334, 96)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox28.TabIndex = 37
        Me.GroupBox28.TabStop = False
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(4, 14)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(70, 13)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "A-5/W45"
        '
        'TextBox1016
        '
        Me.TextBox1016.BackColor = System.Drawing.Color.White
        Me.TextBox1016.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1016.MaxLength = 7
        Me.TextBox1016.Name = "TextBox1016"
        Me.TextBox1016.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1016.TabIndex = 1
        Me.TextBox1016.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(50, 32)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(24, 13)
        Me.Label78.TabIndex = 2
        Me.Label78.Text = "kW"
        '
        'TextBox2016
        '
        Me.TextBox2016.BackColor = System.Drawing.Color.White
        Me.TextBox2016.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2016.MaxLength = 7
        Me.TextBox2016.Name = "TextBox2016"
        Me.TextBox2016.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2016.TabIndex = 3
        Me.TextBox2016.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(50, 54)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(24, 13)
        Me.Label77.TabIndex = 4
        Me.Label77.Text = "COP"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.TextBox2005)
        Me.GroupBox29.Controls.Add(Me.Label80)
        Me.GroupBox29.Controls.Add(Me.TextBox1005)
        Me.GroupBox29.Controls.Add(Me.Label81)
        Me.GroupBox29.Controls.Add(Me.Label82)
        Me.GroupBox29.Location = New System.Drawing.Point(334, 18)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox29.TabIndex = 38
        Me.GroupBox29.TabStop = False
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(4, 14)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(70, 13)
        Me.Label82.TabIndex = 0
        Me.Label82.Text = "A-5/W35"
        '
        'TextBox1005
        '
        Me.TextBox1005.BackColor = System.Drawing.Color.White
        Me.TextBox1005.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1005.MaxLength = 7
        Me.TextBox1005.Name = "TextBox1005"
        Me.TextBox1005.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1005.TabIndex = 1
        Me.TextBox1005.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(50, 32)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(24, 13)
        Me.Label81.TabIndex = 2
        Me.Label81.Text = "kW"
        '
        'TextBox2005
        '
        Me.TextBox2005.BackColor = System.Drawing.Color.White
        Me.TextBox2005.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2005.MaxLength = 7
        Me.TextBox2005.Name = "TextBox2005"
        Me.TextBox2005.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2005.TabIndex = 3
        Me.TextBox2005.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(50, 54)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(24, 13)
        Me.Label80.TabIndex = 4
        Me.Label80.Text = "COP"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.TextBox2025)
        Me.GroupBox24.Controls.Add(Me.Label65)
        Me.GroupBox24.Controls.Add(Me.TextBox1025)
        Me.GroupBox24.Controls.Add(Me.Label66)
        Me.GroupBox24.Controls.Add(Me.Label67)
        Me.GroupBox24.Location = New System.Drawing.Point(170, 174)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox24.TabIndex = 39
        Me.GroupBox24.TabStop = False
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(4, 14)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(70, 13)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "A-10/W55"
        '
        'TextBox1025
        '
        Me.TextBox1025.BackColor = System.Drawing.Color.White
        Me.TextBox1025.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1025.MaxLength = 7
        Me.TextBox1025.Name = "TextBox1025"
        Me.TextBox1025.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1025.TabIndex = 1
        Me.TextBox1025.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(50, 32)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(24, 13)
        Me.Label66.TabIndex = 2
        Me.Label66.Text = "kW"
        '
        'TextBox2025
        '
        Me.TextBox2025.BackColor = System.Drawing.Color.White
        Me.TextBox2025.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2025.MaxLength = 7
        Me.TextBox2025.Name = "TextBox2025"
        Me.TextBox2025.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2025.TabIndex = 3
        Me.TextBox2025.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(50, 54)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(24, 13)
        Me.Label65.TabIndex = 4
        Me.Label65.Text = "COP"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.TextBox2014)
        Me.GroupBox25.Controls.Add(Me.Label68)
        Me.GroupBox25.Controls.Add(Me.TextBox1014)
        Me.GroupBox25.Controls.Add(Me.Label69)
        Me.GroupBox25.Controls.Add(Me.Label70)
        Me.GroupBox25.Location = New System.Drawing.Point(170, 96)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox25.TabIndex = 40
        Me.GroupBox25.TabStop = False
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(4, 14)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(70, 13)
        Me.Label70.TabIndex = 0
        Me.Label70.Text = "A-10/W45"
        '
        'TextBox1014
        '
        Me.TextBox1014.BackColor = System.Drawing.Color.White
        Me.TextBox1014.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1014.MaxLength = 7
        Me.TextBox1014.Name = "TextBox1014"
        Me.TextBox1014.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1014.TabIndex = 1
        Me.TextBox1014.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(50, 32)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(24, 13)
        Me.Label69.TabIndex = 2
        Me.Label69.Text = "kW"
        '
        'TextBox2014
        '
        Me.TextBox2014.BackColor = System.Drawing.Color.White
        Me.TextBox2014.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2014.MaxLength = 7
        Me.TextBox2014.Name = "TextBox2014"
        Me.TextBox2014.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2014.TabIndex = 3
        Me.TextBox2014.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(50, 54)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(24, 13)
        Me.Label68.TabIndex = 4
        Me.Label68.Text = "COP"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.TextBox2003)
        Me.GroupBox26.Controls.Add(Me.Label71)
        Me.GroupBox26.Controls.Add(Me.TextBox1003)
        Me.GroupBox26.Controls.Add(Me.Label72)
        Me.GroupBox26.Controls.Add(Me.Label73)
        Me.GroupBox26.Location = New System.Drawing.Point(170, 18)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox26.TabIndex = 41
        Me.GroupBox26.TabStop = False
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(4, 14)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(70, 13)
        Me.Label73.TabIndex = 0
        Me.Label73.Text = "A-10/W35"
        '
        'TextBox1003
        '
        Me.TextBox1003.BackColor = System.Drawing.Color.White
        Me.TextBox1003.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1003.MaxLength = 7
        Me.TextBox1003.Name = "TextBox1003"
        Me.TextBox1003.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1003.TabIndex = 1
        Me.TextBox1003.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(50, 32)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(24, 13)
        Me.Label72.TabIndex = 2
        Me.Label72.Text = "kW"
        '
        'TextBox2003
        '
        Me.TextBox2003.BackColor = System.Drawing.Color.White
        Me.TextBox2003.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2003.MaxLength = 7
        Me.TextBox2003.Name = "TextBox2003"
        Me.TextBox2003.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2003.TabIndex = 3
        Me.TextBox2003.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(50, 54)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(24, 13)
        Me.Label71.TabIndex = 4
        Me.Label71.Text = "COP"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.TextBox2023)
        Me.GroupBox21.Controls.Add(Me.Label31)
        Me.GroupBox21.Controls.Add(Me.TextBox1023)
        Me.GroupBox21.Controls.Add(Me.Label32)
        Me.GroupBox21.Controls.Add(Me.Label58)
        Me.GroupBox21.Location = New System.Drawing.Point(6, 174)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox21.TabIndex = 42
        Me.GroupBox21.TabStop = False
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(4, 14)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(70, 13)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "A-20/W55"
        '
        'TextBox1023
        '
        Me.TextBox1023.BackColor = System.Drawing.Color.White
        Me.TextBox1023.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1023.MaxLength = 7
        Me.TextBox1023.Name = "TextBox1023"
        Me.TextBox1023.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1023.TabIndex = 1
        Me.TextBox1023.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(50, 32)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(24, 13)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "kW"
        '
        'TextBox2023
        '
        Me.TextBox2023.BackColor = System.Drawing.Color.White
        Me.TextBox2023.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2023.MaxLength = 7
        Me.TextBox2023.Name = "TextBox2023"
        Me.TextBox2023.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2023.TabIndex = 3
        Me.TextBox2023.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(50, 54)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(24, 13)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "COP"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.TextBox2012)
        Me.GroupBox22.Controls.Add(Me.Label59)
        Me.GroupBox22.Controls.Add(Me.TextBox1012)
        Me.GroupBox22.Controls.Add(Me.Label60)
        Me.GroupBox22.Controls.Add(Me.Label61)
        Me.GroupBox22.Location = New System.Drawing.Point(6, 96)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox22.TabIndex = 43
        Me.GroupBox22.TabStop = False
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(4, 14)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(70, 13)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "A-20/W45"
        '
        'TextBox1012
        '
        Me.TextBox1012.BackColor = System.Drawing.Color.White
        Me.TextBox1012.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1012.MaxLength = 7
        Me.TextBox1012.Name = "TextBox1012"
        Me.TextBox1012.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1012.TabIndex = 1
        Me.TextBox1012.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(50, 32)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(24, 13)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "kW"
        '
        'TextBox2012
        '
        Me.TextBox2012.BackColor = System.Drawing.Color.White
        Me.TextBox2012.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2012.MaxLength = 7
        Me.TextBox2012.Name = "TextBox2012"
        Me.TextBox2012.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2012.TabIndex = 3
        Me.TextBox2012.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(50, 54)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(24, 13)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "COP"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.TextBox2001)
        Me.GroupBox23.Controls.Add(Me.Label62)
        Me.GroupBox23.Controls.Add(Me.TextBox1001)
        Me.GroupBox23.Controls.Add(Me.Label63)
        Me.GroupBox23.Controls.Add(Me.Label64)
        Me.GroupBox23.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox23.TabIndex = 44
        Me.GroupBox23.TabStop = False
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(4, 14)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(70, 13)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "A-20/W35"
        '
        'TextBox1001
        '
        Me.TextBox1001.BackColor = System.Drawing.Color.White
        Me.TextBox1001.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1001.MaxLength = 7
        Me.TextBox1001.Name = "TextBox1001"
        Me.TextBox1001.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1001.TabIndex = 1
        Me.TextBox1001.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(50, 32)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(24, 13)
        Me.Label63.TabIndex = 2
        Me.Label63.Text = "kW"
        '
        'TextBox2001
        '
        Me.TextBox2001.BackColor = System.Drawing.Color.White
        Me.TextBox2001.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2001.MaxLength = 7
        Me.TextBox2001.Name = "TextBox2001"
        Me.TextBox2001.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2001.TabIndex = 3
        Me.TextBox2001.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(50, 54)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(24, 13)
        Me.Label62.TabIndex = 4
        Me.Label62.Text = "COP"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.TextBox2065)
        Me.GroupBox36.Controls.Add(Me.Label101)
        Me.GroupBox36.Controls.Add(Me.TextBox1065)
        Me.GroupBox36.Controls.Add(Me.Label102)
        Me.GroupBox36.Controls.Add(Me.Label103)
        Me.GroupBox36.Location = New System.Drawing.Point(744, 408)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox36.TabIndex = 45
        Me.GroupBox36.TabStop = False
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(4, 14)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(70, 13)
        Me.Label103.TabIndex = 0
        Me.Label103.Text = "A30/W70"
        '
        'TextBox1065
        '
        Me.TextBox1065.BackColor = System.Drawing.Color.White
        Me.TextBox1065.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1065.MaxLength = 7
        Me.TextBox1065.Name = "TextBox1065"
        Me.TextBox1065.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1065.TabIndex = 1
        Me.TextBox1065.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(50, 32)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(24, 13)
        Me.Label102.TabIndex = 2
        Me.Label102.Text = "kW"
        '
        'TextBox2065
        '
        Me.TextBox2065.BackColor = System.Drawing.Color.White
        Me.TextBox2065.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2065.MaxLength = 7
        Me.TextBox2065.Name = "TextBox2065"
        Me.TextBox2065.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2065.TabIndex = 3
        Me.TextBox2065.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(50, 54)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(24, 13)
        Me.Label101.TabIndex = 4
        Me.Label101.Text = "COP"
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.TextBox2054)
        Me.GroupBox39.Controls.Add(Me.Label104)
        Me.GroupBox39.Controls.Add(Me.TextBox1054)
        Me.GroupBox39.Controls.Add(Me.Label105)
        Me.GroupBox39.Controls.Add(Me.Label109)
        Me.GroupBox39.Location = New System.Drawing.Point(744, 330)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox39.TabIndex = 46
        Me.GroupBox39.TabStop = False
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(4, 14)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(70, 13)
        Me.Label109.TabIndex = 0
        Me.Label109.Text = "A30/W65"
        '
        'TextBox1054
        '
        Me.TextBox1054.BackColor = System.Drawing.Color.White
        Me.TextBox1054.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1054.MaxLength = 7
        Me.TextBox1054.Name = "TextBox1054"
        Me.TextBox1054.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1054.TabIndex = 1
        Me.TextBox1054.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(50, 32)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(24, 13)
        Me.Label105.TabIndex = 2
        Me.Label105.Text = "kW"
        '
        'TextBox2054
        '
        Me.TextBox2054.BackColor = System.Drawing.Color.White
        Me.TextBox2054.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2054.MaxLength = 7
        Me.TextBox2054.Name = "TextBox2054"
        Me.TextBox2054.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2054.TabIndex = 3
        Me.TextBox2054.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(50, 54)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(24, 13)
        Me.Label104.TabIndex = 4
        Me.Label104.Text = "COP"
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.TextBox2043)
        Me.GroupBox40.Controls.Add(Me.Label113)
        Me.GroupBox40.Controls.Add(Me.TextBox1043)
        Me.GroupBox40.Controls.Add(Me.Label114)
        Me.GroupBox40.Controls.Add(Me.Label115)
        Me.GroupBox40.Location = New System.Drawing.Point(744, 252)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox40.TabIndex = 47
        Me.GroupBox40.TabStop = False
        '
        'Label115
        '
        Me.Label115.Location = New System.Drawing.Point(4, 14)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(70, 13)
        Me.Label115.TabIndex = 0
        Me.Label115.Text = "A30/W60"
        '
        'TextBox1043
        '
        Me.TextBox1043.BackColor = System.Drawing.Color.White
        Me.TextBox1043.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1043.MaxLength = 7
        Me.TextBox1043.Name = "TextBox1043"
        Me.TextBox1043.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1043.TabIndex = 1
        Me.TextBox1043.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(50, 32)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(24, 13)
        Me.Label114.TabIndex = 2
        Me.Label114.Text = "kW"
        '
        'TextBox2043
        '
        Me.TextBox2043.BackColor = System.Drawing.Color.White
        Me.TextBox2043.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2043.MaxLength = 7
        Me.TextBox2043.Name = "TextBox2043"
        Me.TextBox2043.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2043.TabIndex = 3
        Me.TextBox2043.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(50, 54)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(24, 13)
        Me.Label113.TabIndex = 4
        Me.Label113.Text = "COP"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.TextBox2066)
        Me.GroupBox41.Controls.Add(Me.Label116)
        Me.GroupBox41.Controls.Add(Me.TextBox1066)
        Me.GroupBox41.Controls.Add(Me.Label117)
        Me.GroupBox41.Controls.Add(Me.Label118)
        Me.GroupBox41.Location = New System.Drawing.Point(826, 408)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox41.TabIndex = 48
        Me.GroupBox41.TabStop = False
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(4, 14)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(70, 13)
        Me.Label118.TabIndex = 0
        Me.Label118.Text = "A35/W70"
        '
        'TextBox1066
        '
        Me.TextBox1066.BackColor = System.Drawing.Color.White
        Me.TextBox1066.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1066.MaxLength = 7
        Me.TextBox1066.Name = "TextBox1066"
        Me.TextBox1066.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1066.TabIndex = 1
        Me.TextBox1066.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(50, 32)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(24, 13)
        Me.Label117.TabIndex = 2
        Me.Label117.Text = "kW"
        '
        'TextBox2066
        '
        Me.TextBox2066.BackColor = System.Drawing.Color.White
        Me.TextBox2066.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2066.MaxLength = 7
        Me.TextBox2066.Name = "TextBox2066"
        Me.TextBox2066.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2066.TabIndex = 3
        Me.TextBox2066.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(50, 54)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(24, 13)
        Me.Label116.TabIndex = 4
        Me.Label116.Text = "COP"
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.TextBox2055)
        Me.GroupBox42.Controls.Add(Me.Label119)
        Me.GroupBox42.Controls.Add(Me.TextBox1055)
        Me.GroupBox42.Controls.Add(Me.Label120)
        Me.GroupBox42.Controls.Add(Me.Label121)
        Me.GroupBox42.Location = New System.Drawing.Point(826, 330)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox42.TabIndex = 49
        Me.GroupBox42.TabStop = False
        '
        'Label121
        '
        Me.Label121.Location = New System.Drawing.Point(4, 14)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(70, 13)
        Me.Label121.TabIndex = 0
        Me.Label121.Text = "A35/W65"
        '
        'TextBox1055
        '
        Me.TextBox1055.BackColor = System.Drawing.Color.White
        Me.TextBox1055.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1055.MaxLength = 7
        Me.TextBox1055.Name = "TextBox1055"
        Me.TextBox1055.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1055.TabIndex = 1
        Me.TextBox1055.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(50, 32)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(24, 13)
        Me.Label120.TabIndex = 2
        Me.Label120.Text = "kW"
        '
        'TextBox2055
        '
        Me.TextBox2055.BackColor = System.Drawing.Color.White
        Me.TextBox2055.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2055.MaxLength = 7
        Me.TextBox2055.Name = "TextBox2055"
        Me.TextBox2055.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2055.TabIndex = 3
        Me.TextBox2055.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(50, 54)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(24, 13)
        Me.Label119.TabIndex = 4
        Me.Label119.Text = "COP"
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.TextBox2044)
        Me.GroupBox43.Controls.Add(Me.Label122)
        Me.GroupBox43.Controls.Add(Me.TextBox1044)
        Me.GroupBox43.Controls.Add(Me.Label123)
        Me.GroupBox43.Controls.Add(Me.Label124)
        Me.GroupBox43.Location = New System.Drawing.Point(826, 252)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox43.TabIndex = 50
        Me.GroupBox43.TabStop = False
        '
        'Label124
        '
        Me.Label124.Location = New System.Drawing.Point(4, 14)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(70, 13)
        Me.Label124.TabIndex = 0
        Me.Label124.Text = "A35/W60"
        '
        'TextBox1044
        '
        Me.TextBox1044.BackColor = System.Drawing.Color.White
        Me.TextBox1044.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1044.MaxLength = 7
        Me.TextBox1044.Name = "TextBox1044"
        Me.TextBox1044.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1044.TabIndex = 1
        Me.TextBox1044.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(50, 32)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(24, 13)
        Me.Label123.TabIndex = 2
        Me.Label123.Text = "kW"
        '
        'TextBox2044
        '
        Me.TextBox2044.BackColor = System.Drawing.Color.White
        Me.TextBox2044.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2044.MaxLength = 7
        Me.TextBox2044.Name = "TextBox2044"
        Me.TextBox2044.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2044.TabIndex = 3
        Me.TextBox2044.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(50, 54)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(24, 13)
        Me.Label122.TabIndex = 4
        Me.Label122.Text = "COP"
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.TextBox2060)
        Me.GroupBox44.Controls.Add(Me.Label125)
        Me.GroupBox44.Controls.Add(Me.TextBox1060)
        Me.GroupBox44.Controls.Add(Me.Label126)
        Me.GroupBox44.Controls.Add(Me.Label127)
        Me.GroupBox44.Location = New System.Drawing.Point(334, 408)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox44.TabIndex = 51
        Me.GroupBox44.TabStop = False
        '
        'Label127
        '
        Me.Label127.Location = New System.Drawing.Point(4, 14)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(70, 13)
        Me.Label127.TabIndex = 0
        Me.Label127.Text = "A-5/W70"
        '
        'TextBox1060
        '
        Me.TextBox1060.BackColor = System.Drawing.Color.White
        Me.TextBox1060.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1060.MaxLength = 7
        Me.TextBox1060.Name = "TextBox1060"
        Me.TextBox1060.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1060.TabIndex = 1
        Me.TextBox1060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(50, 32)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(24, 13)
        Me.Label126.TabIndex = 2
        Me.Label126.Text = "kW"
        '
        'TextBox2060
        '
        Me.TextBox2060.BackColor = System.Drawing.Color.White
        Me.TextBox2060.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2060.MaxLength = 7
        Me.TextBox2060.Name = "TextBox2060"
        Me.TextBox2060.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2060.TabIndex = 3
        Me.TextBox2060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(50, 54)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(24, 13)
        Me.Label125.TabIndex = 4
        Me.Label125.Text = "COP"
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.TextBox2049)
        Me.GroupBox45.Controls.Add(Me.Label128)
        Me.GroupBox45.Controls.Add(Me.TextBox1049)
        Me.GroupBox45.Controls.Add(Me.Label129)
        Me.GroupBox45.Controls.Add(Me.Label130)
        Me.GroupBox45.Location = New System.Drawing.Point(334, 330)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox45.TabIndex = 52
        Me.GroupBox45.TabStop = False
        '
        'Label130
        '
        Me.Label130.Location = New System.Drawing.Point(4, 14)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(70, 13)
        Me.Label130.TabIndex = 0
        Me.Label130.Text = "A-5/W65"
        '
        'TextBox1049
        '
        Me.TextBox1049.BackColor = System.Drawing.Color.White
        Me.TextBox1049.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1049.MaxLength = 7
        Me.TextBox1049.Name = "TextBox1049"
        Me.TextBox1049.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1049.TabIndex = 1
        Me.TextBox1049.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(50, 32)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(24, 13)
        Me.Label129.TabIndex = 2
        Me.Label129.Text = "kW"
        '
        'TextBox2049
        '
        Me.TextBox2049.BackColor = System.Drawing.Color.White
        Me.TextBox2049.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2049.MaxLength = 7
        Me.TextBox2049.Name = "TextBox2049"
        Me.TextBox2049.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2049.TabIndex = 3
        Me.TextBox2049.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(50, 54)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(24, 13)
        Me.Label128.TabIndex = 4
        Me.Label128.Text = "COP"
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.TextBox2038)
        Me.GroupBox46.Controls.Add(Me.Label131)
        Me.GroupBox46.Controls.Add(Me.TextBox1038)
        Me.GroupBox46.Controls.Add(Me.Label132)
        Me.GroupBox46.Controls.Add(Me.Label133)
        Me.GroupBox46.Location = New System.Drawing.Point(334, 252)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox46.TabIndex = 53
        Me.GroupBox46.TabStop = False
        '
        'Label133
        '
        Me.Label133.Location = New System.Drawing.Point(4, 14)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(70, 13)
        Me.Label133.TabIndex = 0
        Me.Label133.Text = "A-5/W60"
        '
        'TextBox1038
        '
        Me.TextBox1038.BackColor = System.Drawing.Color.White
        Me.TextBox1038.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1038.MaxLength = 7
        Me.TextBox1038.Name = "TextBox1038"
        Me.TextBox1038.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1038.TabIndex = 1
        Me.TextBox1038.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(50, 32)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(24, 13)
        Me.Label132.TabIndex = 2
        Me.Label132.Text = "kW"
        '
        'TextBox2038
        '
        Me.TextBox2038.BackColor = System.Drawing.Color.White
        Me.TextBox2038.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2038.MaxLength = 7
        Me.TextBox2038.Name = "TextBox2038"
        Me.TextBox2038.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2038.TabIndex = 3
        Me.TextBox2038.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(50, 54)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(24, 13)
        Me.Label131.TabIndex = 4
        Me.Label131.Text = "COP"
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.TextBox2058)
        Me.GroupBox47.Controls.Add(Me.Label134)
        Me.GroupBox47.Controls.Add(Me.TextBox1058)
        Me.GroupBox47.Controls.Add(Me.Label135)
        Me.GroupBox47.Controls.Add(Me.Label136)
        Me.GroupBox47.Location = New System.Drawing.Point(170, 408)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox47.TabIndex = 54
        Me.GroupBox47.TabStop = False
        '
        'Label136
        '
        Me.Label136.Location = New System.Drawing.Point(4, 14)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(70, 13)
        Me.Label136.TabIndex = 0
        Me.Label136.Text = "A-10/W70"
        '
        'TextBox1058
        '
        Me.TextBox1058.BackColor = System.Drawing.Color.White
        Me.TextBox1058.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1058.MaxLength = 7
        Me.TextBox1058.Name = "TextBox1058"
        Me.TextBox1058.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1058.TabIndex = 1
        Me.TextBox1058.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(50, 32)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(24, 13)
        Me.Label135.TabIndex = 2
        Me.Label135.Text = "kW"
        '
        'TextBox2058
        '
        Me.TextBox2058.BackColor = System.Drawing.Color.White
        Me.TextBox2058.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2058.MaxLength = 7
        Me.TextBox2058.Name = "TextBox2058"
        Me.TextBox2058.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2058.TabIndex = 3
        Me.TextBox2058.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(50, 54)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(24, 13)
        Me.Label134.TabIndex = 4
        Me.Label134.Text = "COP"
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.TextBox2047)
        Me.GroupBox48.Controls.Add(Me.Label137)
        Me.GroupBox48.Controls.Add(Me.TextBox1047)
        Me.GroupBox48.Controls.Add(Me.Label138)
        Me.GroupBox48.Controls.Add(Me.Label139)
        Me.GroupBox48.Location = New System.Drawing.Point(170, 330)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox48.TabIndex = 55
        Me.GroupBox48.TabStop = False
        '
        'Label139
        '
        Me.Label139.Location = New System.Drawing.Point(4, 14)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(70, 13)
        Me.Label139.TabIndex = 0
        Me.Label139.Text = "A-10/W65"
        '
        'TextBox1047
        '
        Me.TextBox1047.BackColor = System.Drawing.Color.White
        Me.TextBox1047.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1047.MaxLength = 7
        Me.TextBox1047.Name = "TextBox1047"
        Me.TextBox1047.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1047.TabIndex = 1
        Me.TextBox1047.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(50, 32)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(24, 13)
        Me.Label138.TabIndex = 2
        Me.Label138.Text = "kW"
        '
        'TextBox2047
        '
        Me.TextBox2047.BackColor = System.Drawing.Color.White
        Me.TextBox2047.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2047.MaxLength = 7
        Me.TextBox2047.Name = "TextBox2047"
        Me.TextBox2047.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2047.TabIndex = 3
        Me.TextBox2047.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(50, 54)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(24, 13)
        Me.Label137.TabIndex = 4
        Me.Label137.Text = "COP"
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.TextBox2036)
        Me.GroupBox49.Controls.Add(Me.Label140)
        Me.GroupBox49.Controls.Add(Me.TextBox1036)
        Me.GroupBox49.Controls.Add(Me.Label141)
        Me.GroupBox49.Controls.Add(Me.Label142)
        Me.GroupBox49.Location = New System.Drawing.Point(170, 252)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox49.TabIndex = 56
        Me.GroupBox49.TabStop = False
        '
        'Label142
        '
        Me.Label142.Location = New System.Drawing.Point(4, 14)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(70, 13)
        Me.Label142.TabIndex = 0
        Me.Label142.Text = "A-10/W60"
        '
        'TextBox1036
        '
        Me.TextBox1036.BackColor = System.Drawing.Color.White
        Me.TextBox1036.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1036.MaxLength = 7
        Me.TextBox1036.Name = "TextBox1036"
        Me.TextBox1036.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1036.TabIndex = 1
        Me.TextBox1036.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(50, 32)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(24, 13)
        Me.Label141.TabIndex = 2
        Me.Label141.Text = "kW"
        '
        'TextBox2036
        '
        Me.TextBox2036.BackColor = System.Drawing.Color.White
        Me.TextBox2036.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2036.MaxLength = 7
        Me.TextBox2036.Name = "TextBox2036"
        Me.TextBox2036.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2036.TabIndex = 3
        Me.TextBox2036.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(50, 54)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(24, 13)
        Me.Label140.TabIndex = 4
        Me.Label140.Text = "COP"
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.TextBox2056)
        Me.GroupBox50.Controls.Add(Me.Label143)
        Me.GroupBox50.Controls.Add(Me.TextBox1056)
        Me.GroupBox50.Controls.Add(Me.Label144)
        Me.GroupBox50.Controls.Add(Me.Label145)
        Me.GroupBox50.Location = New System.Drawing.Point(6, 408)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox50.TabIndex = 57
        Me.GroupBox50.TabStop = False
        '
        'Label145
        '
        Me.Label145.Location = New System.Drawing.Point(4, 14)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(70, 13)
        Me.Label145.TabIndex = 0
        Me.Label145.Text = "A-20/W70"
        '
        'TextBox1056
        '
        Me.TextBox1056.BackColor = System.Drawing.Color.White
        Me.TextBox1056.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1056.MaxLength = 7
        Me.TextBox1056.Name = "TextBox1056"
        Me.TextBox1056.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1056.TabIndex = 1
        Me.TextBox1056.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(50, 32)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(24, 13)
        Me.Label144.TabIndex = 2
        Me.Label144.Text = "kW"
        '
        'TextBox2056
        '
        Me.TextBox2056.BackColor = System.Drawing.Color.White
        Me.TextBox2056.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2056.MaxLength = 7
        Me.TextBox2056.Name = "TextBox2056"
        Me.TextBox2056.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2056.TabIndex = 3
        Me.TextBox2056.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(50, 54)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(24, 13)
        Me.Label143.TabIndex = 4
        Me.Label143.Text = "COP"
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.TextBox2045)
        Me.GroupBox51.Controls.Add(Me.Label146)
        Me.GroupBox51.Controls.Add(Me.TextBox1045)
        Me.GroupBox51.Controls.Add(Me.Label147)
        Me.GroupBox51.Controls.Add(Me.Label148)
        Me.GroupBox51.Location = New System.Drawing.Point(6, 330)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox51.TabIndex = 58
        Me.GroupBox51.TabStop = False
        '
        'Label148
        '
        Me.Label148.Location = New System.Drawing.Point(4, 14)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(70, 13)
        Me.Label148.TabIndex = 0
        Me.Label148.Text = "A-20/W65"
        '
        'TextBox1045
        '
        Me.TextBox1045.BackColor = System.Drawing.Color.White
        Me.TextBox1045.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1045.MaxLength = 7
        Me.TextBox1045.Name = "TextBox1045"
        Me.TextBox1045.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1045.TabIndex = 1
        Me.TextBox1045.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(50, 32)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(24, 13)
        Me.Label147.TabIndex = 2
        Me.Label147.Text = "kW"
        '
        'TextBox2045
        '
        Me.TextBox2045.BackColor = System.Drawing.Color.White
        Me.TextBox2045.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2045.MaxLength = 7
        Me.TextBox2045.Name = "TextBox2045"
        Me.TextBox2045.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2045.TabIndex = 3
        Me.TextBox2045.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(50, 54)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(24, 13)
        Me.Label146.TabIndex = 4
        Me.Label146.Text = "COP"
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me.TextBox2034)
        Me.GroupBox52.Controls.Add(Me.Label149)
        Me.GroupBox52.Controls.Add(Me.TextBox1034)
        Me.GroupBox52.Controls.Add(Me.Label150)
        Me.GroupBox52.Controls.Add(Me.Label151)
        Me.GroupBox52.Location = New System.Drawing.Point(6, 252)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox52.TabIndex = 59
        Me.GroupBox52.TabStop = False
        '
        'Label151
        '
        Me.Label151.Location = New System.Drawing.Point(4, 14)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(70, 13)
        Me.Label151.TabIndex = 0
        Me.Label151.Text = "A-20/W60"
        '
        'TextBox1034
        '
        Me.TextBox1034.BackColor = System.Drawing.Color.White
        Me.TextBox1034.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1034.MaxLength = 7
        Me.TextBox1034.Name = "TextBox1034"
        Me.TextBox1034.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1034.TabIndex = 1
        Me.TextBox1034.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(50, 32)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(24, 13)
        Me.Label150.TabIndex = 2
        Me.Label150.Text = "kW"
        '
        'TextBox2034
        '
        Me.TextBox2034.BackColor = System.Drawing.Color.White
        Me.TextBox2034.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2034.MaxLength = 7
        Me.TextBox2034.Name = "TextBox2034"
        Me.TextBox2034.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2034.TabIndex = 3
        Me.TextBox2034.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(50, 54)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(24, 13)
        Me.Label149.TabIndex = 4
        Me.Label149.Text = "COP"
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.TextBox2064)
        Me.GroupBox53.Controls.Add(Me.Label152)
        Me.GroupBox53.Controls.Add(Me.TextBox1064)
        Me.GroupBox53.Controls.Add(Me.Label153)
        Me.GroupBox53.Controls.Add(Me.Label154)
        Me.GroupBox53.Location = New System.Drawing.Point(662, 408)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox53.TabIndex = 60
        Me.GroupBox53.TabStop = False
        '
        'Label154
        '
        Me.Label154.Location = New System.Drawing.Point(4, 14)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(70, 13)
        Me.Label154.TabIndex = 0
        Me.Label154.Text = "A20/W70"
        '
        'TextBox1064
        '
        Me.TextBox1064.BackColor = System.Drawing.Color.White
        Me.TextBox1064.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1064.MaxLength = 7
        Me.TextBox1064.Name = "TextBox1064"
        Me.TextBox1064.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1064.TabIndex = 1
        Me.TextBox1064.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(50, 32)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(24, 13)
        Me.Label153.TabIndex = 2
        Me.Label153.Text = "kW"
        '
        'TextBox2064
        '
        Me.TextBox2064.BackColor = System.Drawing.Color.White
        Me.TextBox2064.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2064.MaxLength = 7
        Me.TextBox2064.Name = "TextBox2064"
        Me.TextBox2064.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2064.TabIndex = 3
        Me.TextBox2064.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(50, 54)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(24, 13)
        Me.Label152.TabIndex = 4
        Me.Label152.Text = "COP"
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.TextBox2063)
        Me.GroupBox54.Controls.Add(Me.Label155)
        Me.GroupBox54.Controls.Add(Me.TextBox1063)
        Me.GroupBox54.Controls.Add(Me.Label156)
        Me.GroupBox54.Controls.Add(Me.Label157)
        Me.GroupBox54.Location = New System.Drawing.Point(580, 408)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox54.TabIndex = 61
        Me.GroupBox54.TabStop = False
        '
        'Label157
        '
        Me.Label157.Location = New System.Drawing.Point(4, 14)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(70, 13)
        Me.Label157.TabIndex = 0
        Me.Label157.Text = "A10/W70"
        '
        'TextBox1063
        '
        Me.TextBox1063.BackColor = System.Drawing.Color.White
        Me.TextBox1063.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1063.MaxLength = 7
        Me.TextBox1063.Name = "TextBox1063"
        Me.TextBox1063.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1063.TabIndex = 1
        Me.TextBox1063.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(50, 32)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(24, 13)
        Me.Label156.TabIndex = 2
        Me.Label156.Text = "kW"
        '
        'TextBox2063
        '
        Me.TextBox2063.BackColor = System.Drawing.Color.White
        Me.TextBox2063.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2063.MaxLength = 7
        Me.TextBox2063.Name = "TextBox2063"
        Me.TextBox2063.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2063.TabIndex = 3
        Me.TextBox2063.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(50, 54)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(24, 13)
        Me.Label155.TabIndex = 4
        Me.Label155.Text = "COP"
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.TextBox2062)
        Me.GroupBox55.Controls.Add(Me.Label158)
        Me.GroupBox55.Controls.Add(Me.TextBox1062)
        Me.GroupBox55.Controls.Add(Me.Label159)
        Me.GroupBox55.Controls.Add(Me.Label160)
        Me.GroupBox55.Location = New System.Drawing.Point(498, 408)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox55.TabIndex = 62
        Me.GroupBox55.TabStop = False
        '
        'Label160
        '
        Me.Label160.Location = New System.Drawing.Point(4, 14)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(70, 13)
        Me.Label160.TabIndex = 0
        Me.Label160.Text = "A7/W70"
        '
        'TextBox1062
        '
        Me.TextBox1062.BackColor = System.Drawing.Color.White
        Me.TextBox1062.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1062.MaxLength = 7
        Me.TextBox1062.Name = "TextBox1062"
        Me.TextBox1062.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1062.TabIndex = 1
        Me.TextBox1062.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(50, 32)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(24, 13)
        Me.Label159.TabIndex = 2
        Me.Label159.Text = "kW"
        '
        'TextBox2062
        '
        Me.TextBox2062.BackColor = System.Drawing.Color.White
        Me.TextBox2062.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2062.MaxLength = 7
        Me.TextBox2062.Name = "TextBox2062"
        Me.TextBox2062.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2062.TabIndex = 3
        Me.TextBox2062.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(50, 54)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(24, 13)
        Me.Label158.TabIndex = 4
        Me.Label158.Text = "COP"
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.TextBox2061)
        Me.GroupBox56.Controls.Add(Me.Label161)
        Me.GroupBox56.Controls.Add(Me.TextBox1061)
        Me.GroupBox56.Controls.Add(Me.Label162)
        Me.GroupBox56.Controls.Add(Me.Label163)
        Me.GroupBox56.Location = New System.Drawing.Point(416, 408)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox56.TabIndex = 63
        Me.GroupBox56.TabStop = False
        '
        'Label163
        '
        Me.Label163.Location = New System.Drawing.Point(4, 14)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(70, 13)
        Me.Label163.TabIndex = 0
        Me.Label163.Text = "A2/W70"
        '
        'TextBox1061
        '
        Me.TextBox1061.BackColor = System.Drawing.Color.White
        Me.TextBox1061.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1061.MaxLength = 7
        Me.TextBox1061.Name = "TextBox1061"
        Me.TextBox1061.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1061.TabIndex = 1
        Me.TextBox1061.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(50, 32)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(24, 13)
        Me.Label162.TabIndex = 2
        Me.Label162.Text = "kW"
        '
        'TextBox2061
        '
        Me.TextBox2061.BackColor = System.Drawing.Color.White
        Me.TextBox2061.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2061.MaxLength = 7
        Me.TextBox2061.Name = "TextBox2061"
        Me.TextBox2061.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2061.TabIndex = 3
        Me.TextBox2061.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(50, 54)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(24, 13)
        Me.Label161.TabIndex = 4
        Me.Label161.Text = "COP"
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.TextBox2059)
        Me.GroupBox57.Controls.Add(Me.Label164)
        Me.GroupBox57.Controls.Add(Me.TextBox1059)
        Me.GroupBox57.Controls.Add(Me.Label165)
        Me.GroupBox57.Controls.Add(Me.Label166)
        Me.GroupBox57.Location = New System.Drawing.Point(252, 408)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox57.TabIndex = 64
        Me.GroupBox57.TabStop = False
        '
        'Label166
        '
        Me.Label166.Location = New System.Drawing.Point(4, 14)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(70, 13)
        Me.Label166.TabIndex = 0
        Me.Label166.Text = "A-7/W70"
        '
        'TextBox1059
        '
        Me.TextBox1059.BackColor = System.Drawing.Color.White
        Me.TextBox1059.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1059.MaxLength = 7
        Me.TextBox1059.Name = "TextBox1059"
        Me.TextBox1059.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1059.TabIndex = 1
        Me.TextBox1059.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(50, 32)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(24, 13)
        Me.Label165.TabIndex = 2
        Me.Label165.Text = "kW"
        '
        'TextBox2059
        '
        Me.TextBox2059.BackColor = System.Drawing.Color.White
        Me.TextBox2059.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2059.MaxLength = 7
        Me.TextBox2059.Name = "TextBox2059"
        Me.TextBox2059.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2059.TabIndex = 3
        Me.TextBox2059.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(50, 54)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(24, 13)
        Me.Label164.TabIndex = 4
        Me.Label164.Text = "COP"
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.TextBox2057)
        Me.GroupBox58.Controls.Add(Me.Label167)
        Me.GroupBox58.Controls.Add(Me.TextBox1057)
        Me.GroupBox58.Controls.Add(Me.Label168)
        Me.GroupBox58.Controls.Add(Me.Label169)
        Me.GroupBox58.Location = New System.Drawing.Point(88, 408)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox58.TabIndex = 65
        Me.GroupBox58.TabStop = False
        '
        'Label169
        '
        Me.Label169.Location = New System.Drawing.Point(4, 14)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(70, 13)
        Me.Label169.TabIndex = 0
        Me.Label169.Text = "A-15/W70"
        '
        'TextBox1057
        '
        Me.TextBox1057.BackColor = System.Drawing.Color.White
        Me.TextBox1057.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1057.MaxLength = 7
        Me.TextBox1057.Name = "TextBox1057"
        Me.TextBox1057.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1057.TabIndex = 1
        Me.TextBox1057.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(50, 32)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(24, 13)
        Me.Label168.TabIndex = 2
        Me.Label168.Text = "kW"
        '
        'TextBox2057
        '
        Me.TextBox2057.BackColor = System.Drawing.Color.White
        Me.TextBox2057.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2057.MaxLength = 7
        Me.TextBox2057.Name = "TextBox2057"
        Me.TextBox2057.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2057.TabIndex = 3
        Me.TextBox2057.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(50, 54)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(24, 13)
        Me.Label167.TabIndex = 4
        Me.Label167.Text = "COP"
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.TextBox2053)
        Me.GroupBox59.Controls.Add(Me.Label170)
        Me.GroupBox59.Controls.Add(Me.TextBox1053)
        Me.GroupBox59.Controls.Add(Me.Label171)
        Me.GroupBox59.Controls.Add(Me.Label172)
        Me.GroupBox59.Location = New System.Drawing.Point(662, 330)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox59.TabIndex = 66
        Me.GroupBox59.TabStop = False
        '
        'Label172
        '
        Me.Label172.Location = New System.Drawing.Point(4, 14)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(70, 13)
        Me.Label172.TabIndex = 0
        Me.Label172.Text = "A20/W65"
        '
        'TextBox1053
        '
        Me.TextBox1053.BackColor = System.Drawing.Color.White
        Me.TextBox1053.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1053.MaxLength = 7
        Me.TextBox1053.Name = "TextBox1053"
        Me.TextBox1053.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1053.TabIndex = 1
        Me.TextBox1053.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(50, 32)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(24, 13)
        Me.Label171.TabIndex = 2
        Me.Label171.Text = "kW"
        '
        'TextBox2053
        '
        Me.TextBox2053.BackColor = System.Drawing.Color.White
        Me.TextBox2053.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2053.MaxLength = 7
        Me.TextBox2053.Name = "TextBox2053"
        Me.TextBox2053.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2053.TabIndex = 3
        Me.TextBox2053.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(50, 54)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(24, 13)
        Me.Label170.TabIndex = 4
        Me.Label170.Text = "COP"
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.TextBox2052)
        Me.GroupBox60.Controls.Add(Me.Label173)
        Me.GroupBox60.Controls.Add(Me.TextBox1052)
        Me.GroupBox60.Controls.Add(Me.Label174)
        Me.GroupBox60.Controls.Add(Me.Label175)
        Me.GroupBox60.Location = New System.Drawing.Point(580, 330)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox60.TabIndex = 67
        Me.GroupBox60.TabStop = False
        '
        'Label175
        '
        Me.Label175.Location = New System.Drawing.Point(4, 14)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(70, 13)
        Me.Label175.TabIndex = 0
        Me.Label175.Text = "A10/W65"
        '
        'TextBox1052
        '
        Me.TextBox1052.BackColor = System.Drawing.Color.White
        Me.TextBox1052.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1052.MaxLength = 7
        Me.TextBox1052.Name = "TextBox1052"
        Me.TextBox1052.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1052.TabIndex = 1
        Me.TextBox1052.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(50, 32)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(24, 13)
        Me.Label174.TabIndex = 2
        Me.Label174.Text = "kW"
        '
        'TextBox2052
        '
        Me.TextBox2052.BackColor = System.Drawing.Color.White
        Me.TextBox2052.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2052.MaxLength = 7
        Me.TextBox2052.Name = "TextBox2052"
        Me.TextBox2052.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2052.TabIndex = 3
        Me.TextBox2052.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(50, 54)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(24, 13)
        Me.Label173.TabIndex = 4
        Me.Label173.Text = "COP"
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.TextBox2051)
        Me.GroupBox61.Controls.Add(Me.Label176)
        Me.GroupBox61.Controls.Add(Me.TextBox1051)
        Me.GroupBox61.Controls.Add(Me.Label177)
        Me.GroupBox61.Controls.Add(Me.Label178)
        Me.GroupBox61.Location = New System.Drawing.Point(498, 330)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox61.TabIndex = 68
        Me.GroupBox61.TabStop = False
        '
        'Label178
        '
        Me.Label178.Location = New System.Drawing.Point(4, 14)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(70, 13)
        Me.Label178.TabIndex = 0
        Me.Label178.Text = "A7/W65"
        '
        'TextBox1051
        '
        Me.TextBox1051.BackColor = System.Drawing.Color.White
        Me.TextBox1051.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1051.MaxLength = 7
        Me.TextBox1051.Name = "TextBox1051"
        Me.TextBox1051.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1051.TabIndex = 1
        Me.TextBox1051.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(50, 32)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(24, 13)
        Me.Label177.TabIndex = 2
        Me.Label177.Text = "kW"
        '
        'TextBox2051
        '
        Me.TextBox2051.BackColor = System.Drawing.Color.White
        Me.TextBox2051.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2051.MaxLength = 7
        Me.TextBox2051.Name = "TextBox2051"
        Me.TextBox2051.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2051.TabIndex = 3
        Me.TextBox2051.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(50, 54)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(24, 13)
        Me.Label176.TabIndex = 4
        Me.Label176.Text = "COP"
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.TextBox2050)
        Me.GroupBox62.Controls.Add(Me.Label179)
        Me.GroupBox62.Controls.Add(Me.TextBox1050)
        Me.GroupBox62.Controls.Add(Me.Label180)
        Me.GroupBox62.Controls.Add(Me.Label181)
        Me.GroupBox62.Location = New System.Drawing.Point(416, 330)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox62.TabIndex = 69
        Me.GroupBox62.TabStop = False
        '
        'Label181
        '
        Me.Label181.Location = New System.Drawing.Point(4, 14)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(70, 13)
        Me.Label181.TabIndex = 0
        Me.Label181.Text = "A2/W65"
        '
        'TextBox1050
        '
        Me.TextBox1050.BackColor = System.Drawing.Color.White
        Me.TextBox1050.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1050.MaxLength = 7
        Me.TextBox1050.Name = "TextBox1050"
        Me.TextBox1050.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1050.TabIndex = 1
        Me.TextBox1050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(50, 32)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(24, 13)
        Me.Label180.TabIndex = 2
        Me.Label180.Text = "kW"
        '
        'TextBox2050
        '
        Me.TextBox2050.BackColor = System.Drawing.Color.White
        Me.TextBox2050.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2050.MaxLength = 7
        Me.TextBox2050.Name = "TextBox2050"
        Me.TextBox2050.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2050.TabIndex = 3
        Me.TextBox2050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(50, 54)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(24, 13)
        Me.Label179.TabIndex = 4
        Me.Label179.Text = "COP"
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me.TextBox2048)
        Me.GroupBox63.Controls.Add(Me.Label182)
        Me.GroupBox63.Controls.Add(Me.TextBox1048)
        Me.GroupBox63.Controls.Add(Me.Label183)
        Me.GroupBox63.Controls.Add(Me.Label184)
        Me.GroupBox63.Location = New System.Drawing.Point(252, 330)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox63.TabIndex = 70
        Me.GroupBox63.TabStop = False
        '
        'Label184
        '
        Me.Label184.Location = New System.Drawing.Point(4, 14)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(70, 13)
        Me.Label184.TabIndex = 0
        Me.Label184.Text = "A-7/W65"
        '
        'TextBox1048
        '
        Me.TextBox1048.BackColor = System.Drawing.Color.White
        Me.TextBox1048.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1048.MaxLength = 7
        Me.TextBox1048.Name = "TextBox1048"
        Me.TextBox1048.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1048.TabIndex = 1
        Me.TextBox1048.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(50, 32)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(24, 13)
        Me.Label183.TabIndex = 2
        Me.Label183.Text = "kW"
        '
        'TextBox2048
        '
        Me.TextBox2048.BackColor = System.Drawing.Color.White
        Me.TextBox2048.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2048.MaxLength = 7
        Me.TextBox2048.Name = "TextBox2048"
        Me.TextBox2048.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2048.TabIndex = 3
        Me.TextBox2048.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(50, 54)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(24, 13)
        Me.Label182.TabIndex = 4
        Me.Label182.Text = "COP"
        '
        'GroupBox64
        '
        Me.GroupBox64.Controls.Add(Me.TextBox2046)
        Me.GroupBox64.Controls.Add(Me.Label185)
        Me.GroupBox64.Controls.Add(Me.TextBox1046)
        Me.GroupBox64.Controls.Add(Me.Label186)
        Me.GroupBox64.Controls.Add(Me.Label187)
        Me.GroupBox64.Location = New System.Drawing.Point(88, 330)
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox64.TabIndex = 71
        Me.GroupBox64.TabStop = False
        '
        'Label187
        '
        Me.Label187.Location = New System.Drawing.Point(4, 14)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(70, 13)
        Me.Label187.TabIndex = 0
        Me.Label187.Text = "A-15/W65"
        '
        'TextBox1046
        '
        Me.TextBox1046.BackColor = System.Drawing.Color.White
        Me.TextBox1046.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1046.MaxLength = 7
        Me.TextBox1046.Name = "TextBox1046"
        Me.TextBox1046.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1046.TabIndex = 1
        Me.TextBox1046.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(50, 32)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(24, 13)
        Me.Label186.TabIndex = 2
        Me.Label186.Text = "kW"
        '
        'TextBox2046
        '
        Me.TextBox2046.BackColor = System.Drawing.Color.White
        Me.TextBox2046.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2046.MaxLength = 7
        Me.TextBox2046.Name = "TextBox2046"
        Me.TextBox2046.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2046.TabIndex = 3
        Me.TextBox2046.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(50, 54)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(24, 13)
        Me.Label185.TabIndex = 4
        Me.Label185.Text = "COP"
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.TextBox2042)
        Me.GroupBox65.Controls.Add(Me.Label188)
        Me.GroupBox65.Controls.Add(Me.TextBox1042)
        Me.GroupBox65.Controls.Add(Me.Label189)
        Me.GroupBox65.Controls.Add(Me.Label190)
        Me.GroupBox65.Location = New System.Drawing.Point(662, 252)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox65.TabIndex = 72
        Me.GroupBox65.TabStop = False
        '
        'Label190
        '
        Me.Label190.Location = New System.Drawing.Point(4, 14)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(70, 13)
        Me.Label190.TabIndex = 0
        Me.Label190.Text = "A20/W60"
        '
        'TextBox1042
        '
        Me.TextBox1042.BackColor = System.Drawing.Color.White
        Me.TextBox1042.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1042.MaxLength = 7
        Me.TextBox1042.Name = "TextBox1042"
        Me.TextBox1042.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1042.TabIndex = 1
        Me.TextBox1042.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(50, 32)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(24, 13)
        Me.Label189.TabIndex = 2
        Me.Label189.Text = "kW"
        '
        'TextBox2042
        '
        Me.TextBox2042.BackColor = System.Drawing.Color.White
        Me.TextBox2042.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2042.MaxLength = 7
        Me.TextBox2042.Name = "TextBox2042"
        Me.TextBox2042.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2042.TabIndex = 3
        Me.TextBox2042.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(50, 54)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(24, 13)
        Me.Label188.TabIndex = 4
        Me.Label188.Text = "COP"
        '
        'GroupBox66
        '
        Me.GroupBox66.Controls.Add(Me.TextBox2041)
        Me.GroupBox66.Controls.Add(Me.Label191)
        Me.GroupBox66.Controls.Add(Me.TextBox1041)
        Me.GroupBox66.Controls.Add(Me.Label192)
        Me.GroupBox66.Controls.Add(Me.Label193)
        Me.GroupBox66.Location = New System.Drawing.Point(580, 252)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox66.TabIndex = 73
        Me.GroupBox66.TabStop = False
        '
        'Label193
        '
        Me.Label193.Location = New System.Drawing.Point(4, 14)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(70, 13)
        Me.Label193.TabIndex = 0
        Me.Label193.Text = "A10/W60"
        '
        'TextBox1041
        '
        Me.TextBox1041.BackColor = System.Drawing.Color.White
        Me.TextBox1041.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1041.MaxLength = 7
        Me.TextBox1041.Name = "TextBox1041"
        Me.TextBox1041.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1041.TabIndex = 1
        Me.TextBox1041.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(50, 32)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(24, 13)
        Me.Label192.TabIndex = 2
        Me.Label192.Text = "kW"
        '
        'TextBox2041
        '
        Me.TextBox2041.BackColor = System.Drawing.Color.White
        Me.TextBox2041.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2041.MaxLength = 7
        Me.TextBox2041.Name = "TextBox2041"
        Me.TextBox2041.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2041.TabIndex = 3
        Me.TextBox2041.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(50, 54)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(24, 13)
        Me.Label191.TabIndex = 4
        Me.Label191.Text = "COP"
        '
        'GroupBox67
        '
        Me.GroupBox67.Controls.Add(Me.TextBox2040)
        Me.GroupBox67.Controls.Add(Me.Label194)
        Me.GroupBox67.Controls.Add(Me.TextBox1040)
        Me.GroupBox67.Controls.Add(Me.Label195)
        Me.GroupBox67.Controls.Add(Me.Label196)
        Me.GroupBox67.Location = New System.Drawing.Point(498, 252)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox67.TabIndex = 74
        Me.GroupBox67.TabStop = False
        '
        'Label196
        '
        Me.Label196.Location = New System.Drawing.Point(4, 14)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(70, 13)
        Me.Label196.TabIndex = 0
        Me.Label196.Text = "A7/W60"
        '
        'TextBox1040
        '
        Me.TextBox1040.BackColor = System.Drawing.Color.White
        Me.TextBox1040.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1040.MaxLength = 7
        Me.TextBox1040.Name = "TextBox1040"
        Me.TextBox1040.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1040.TabIndex = 1
        Me.TextBox1040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(50, 32)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(24, 13)
        Me.Label195.TabIndex = 2
        Me.Label195.Text = "kW"
        '
        'TextBox2040
        '
        Me.TextBox2040.BackColor = System.Drawing.Color.White
        Me.TextBox2040.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2040.MaxLength = 7
        Me.TextBox2040.Name = "TextBox2040"
        Me.TextBox2040.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2040.TabIndex = 3
        Me.TextBox2040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(50, 54)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(24, 13)
        Me.Label194.TabIndex = 4
        Me.Label194.Text = "COP"
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.TextBox2039)
        Me.GroupBox68.Controls.Add(Me.Label197)
        Me.GroupBox68.Controls.Add(Me.TextBox1039)
        Me.GroupBox68.Controls.Add(Me.Label198)
        Me.GroupBox68.Controls.Add(Me.Label199)
        Me.GroupBox68.Location = New System.Drawing.Point(416, 252)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox68.TabIndex = 75
        Me.GroupBox68.TabStop = False
        '
        'Label199
        '
        Me.Label199.Location = New System.Drawing.Point(4, 14)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(70, 13)
        Me.Label199.TabIndex = 0
        Me.Label199.Text = "A2/W60"
        '
        'TextBox1039
        '
        Me.TextBox1039.BackColor = System.Drawing.Color.White
        Me.TextBox1039.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1039.MaxLength = 7
        Me.TextBox1039.Name = "TextBox1039"
        Me.TextBox1039.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1039.TabIndex = 1
        Me.TextBox1039.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(50, 32)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(24, 13)
        Me.Label198.TabIndex = 2
        Me.Label198.Text = "kW"
        '
        'TextBox2039
        '
        Me.TextBox2039.BackColor = System.Drawing.Color.White
        Me.TextBox2039.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2039.MaxLength = 7
        Me.TextBox2039.Name = "TextBox2039"
        Me.TextBox2039.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2039.TabIndex = 3
        Me.TextBox2039.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(50, 54)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(24, 13)
        Me.Label197.TabIndex = 4
        Me.Label197.Text = "COP"
        '
        'GroupBox69
        '
        Me.GroupBox69.Controls.Add(Me.TextBox2037)
        Me.GroupBox69.Controls.Add(Me.Label200)
        Me.GroupBox69.Controls.Add(Me.TextBox1037)
        Me.GroupBox69.Controls.Add(Me.Label201)
        Me.GroupBox69.Controls.Add(Me.Label202)
        Me.GroupBox69.Location = New System.Drawing.Point(252, 252)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox69.TabIndex = 76
        Me.GroupBox69.TabStop = False
        '
        'Label202
        '
        Me.Label202.Location = New System.Drawing.Point(4, 14)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(70, 13)
        Me.Label202.TabIndex = 0
        Me.Label202.Text = "A-7/W60"
        '
        'TextBox1037
        '
        Me.TextBox1037.BackColor = System.Drawing.Color.White
        Me.TextBox1037.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1037.MaxLength = 7
        Me.TextBox1037.Name = "TextBox1037"
        Me.TextBox1037.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1037.TabIndex = 1
        Me.TextBox1037.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(50, 32)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(24, 13)
        Me.Label201.TabIndex = 2
        Me.Label201.Text = "kW"
        '
        'TextBox2037
        '
        Me.TextBox2037.BackColor = System.Drawing.Color.White
        Me.TextBox2037.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2037.MaxLength = 7
        Me.TextBox2037.Name = "TextBox2037"
        Me.TextBox2037.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2037.TabIndex = 3
        Me.TextBox2037.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(50, 54)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(24, 13)
        Me.Label200.TabIndex = 4
        Me.Label200.Text = "COP"
        '
        'GroupBox70
        '
        Me.GroupBox70.Controls.Add(Me.TextBox2035)
        Me.GroupBox70.Controls.Add(Me.Label203)
        Me.GroupBox70.Controls.Add(Me.TextBox1035)
        Me.GroupBox70.Controls.Add(Me.Label204)
        Me.GroupBox70.Controls.Add(Me.Label205)
        Me.GroupBox70.Location = New System.Drawing.Point(88, 252)
        Me.GroupBox70.Name = "GroupBox70"
        Me.GroupBox70.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox70.TabIndex = 77
        Me.GroupBox70.TabStop = False
        '
        'Label205
        '
        Me.Label205.Location = New System.Drawing.Point(4, 14)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(70, 13)
        Me.Label205.TabIndex = 0
        Me.Label205.Text = "A-15/W60"
        '
        'TextBox1035
        '
        Me.TextBox1035.BackColor = System.Drawing.Color.White
        Me.TextBox1035.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1035.MaxLength = 7
        Me.TextBox1035.Name = "TextBox1035"
        Me.TextBox1035.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1035.TabIndex = 1
        Me.TextBox1035.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(50, 32)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(24, 13)
        Me.Label204.TabIndex = 2
        Me.Label204.Text = "kW"
        '
        'TextBox2035
        '
        Me.TextBox2035.BackColor = System.Drawing.Color.White
        Me.TextBox2035.Location = New System.Drawing.Point(4, 51)
        Me.TextBox2035.MaxLength = 7
        Me.TextBox2035.Name = "TextBox2035"
        Me.TextBox2035.Size = New System.Drawing.Size(44, 20)
        Me.TextBox2035.TabIndex = 3
        Me.TextBox2035.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(50, 54)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(24, 13)
        Me.Label203.TabIndex = 4
        Me.Label203.Text = "COP"
        '
        'GroupBox74
        '
        Me.GroupBox74.Controls.Add(Me.TextBox4009)
        Me.GroupBox74.Controls.Add(Me.Label215)
        Me.GroupBox74.Controls.Add(Me.TextBox3009)
        Me.GroupBox74.Controls.Add(Me.Label216)
        Me.GroupBox74.Controls.Add(Me.Label217)
        Me.GroupBox74.Location = New System.Drawing.Point(252, 96)
        Me.GroupBox74.Name = "GroupBox74"
        Me.GroupBox74.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox74.TabIndex = 78
        Me.GroupBox74.TabStop = False
        '
        'Label217
        '
        Me.Label217.Location = New System.Drawing.Point(4, 14)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(70, 13)
        Me.Label217.TabIndex = 0
        Me.Label217.Text = "A30/W7"
        '
        'TextBox3009
        '
        Me.TextBox3009.BackColor = System.Drawing.Color.White
        Me.TextBox3009.Location = New System.Drawing.Point(4, 29)
        Me.TextBox3009.MaxLength = 7
        Me.TextBox3009.Name = "TextBox3009"
        Me.TextBox3009.Size = New System.Drawing.Size(44, 20)
        Me.TextBox3009.TabIndex = 1
        Me.TextBox3009.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(50, 32)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(24, 13)
        Me.Label216.TabIndex = 2
        Me.Label216.Text = "kW"
        '
        'TextBox4009
        '
        Me.TextBox4009.BackColor = System.Drawing.Color.White
        Me.TextBox4009.Location = New System.Drawing.Point(4, 51)
        Me.TextBox4009.MaxLength = 7
        Me.TextBox4009.Name = "TextBox4009"
        Me.TextBox4009.Size = New System.Drawing.Size(44, 20)
        Me.TextBox4009.TabIndex = 3
        Me.TextBox4009.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(50, 54)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(24, 13)
        Me.Label215.TabIndex = 4
        Me.Label215.Text = "EER"
        '
        'GroupBox75
        '
        Me.GroupBox75.Controls.Add(Me.TextBox4007)
        Me.GroupBox75.Controls.Add(Me.Label218)
        Me.GroupBox75.Controls.Add(Me.TextBox3007)
        Me.GroupBox75.Controls.Add(Me.Label219)
        Me.GroupBox75.Controls.Add(Me.Label220)
        Me.GroupBox75.Location = New System.Drawing.Point(88, 96)
        Me.GroupBox75.Name = "GroupBox75"
        Me.GroupBox75.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox75.TabIndex = 79
        Me.GroupBox75.TabStop = False
        '
        'Label220
        '
        Me.Label220.Location = New System.Drawing.Point(4, 14)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(70, 13)
        Me.Label220.TabIndex = 0
        Me.Label220.Text = "A25/W7"
        '
        'TextBox3007
        '
        Me.TextBox3007.BackColor = System.Drawing.Color.White
        Me.TextBox3007.Location = New System.Drawing.Point(4, 29)
        Me.TextBox3007.MaxLength = 7
        Me.TextBox3007.Name = "TextBox3007"
        Me.TextBox3007.Size = New System.Drawing.Size(44, 20)
        Me.TextBox3007.TabIndex = 1
        Me.TextBox3007.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(50, 32)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(24, 13)
        Me.Label219.TabIndex = 2
        Me.Label219.Text = "kW"
        '
        'TextBox4007
        '
        Me.TextBox4007.BackColor = System.Drawing.Color.White
        Me.TextBox4007.Location = New System.Drawing.Point(4, 51)
        Me.TextBox4007.MaxLength = 7
        Me.TextBox4007.Name = "TextBox4007"
        Me.TextBox4007.Size = New System.Drawing.Size(44, 20)
        Me.TextBox4007.TabIndex = 3
        Me.TextBox4007.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(50, 54)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(24, 13)
        Me.Label218.TabIndex = 4
        Me.Label218.Text = "EER"
        '
        'GroupBox76
        '
        Me.GroupBox76.Controls.Add(Me.TextBox4008)
        Me.GroupBox76.Controls.Add(Me.Label221)
        Me.GroupBox76.Controls.Add(Me.TextBox3008)
        Me.GroupBox76.Controls.Add(Me.Label222)
        Me.GroupBox76.Controls.Add(Me.Label223)
        Me.GroupBox76.Location = New System.Drawing.Point(170, 96)
        Me.GroupBox76.Name = "GroupBox76"
        Me.GroupBox76.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox76.TabIndex = 80
        Me.GroupBox76.TabStop = False
        '
        'Label223
        '
        Me.Label223.Location = New System.Drawing.Point(4, 14)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(70, 13)
        Me.Label223.TabIndex = 0
        Me.Label223.Text = "A27/W7"
        '
        'TextBox3008
        '
        Me.TextBox3008.BackColor = System.Drawing.Color.White
        Me.TextBox3008.Location = New System.Drawing.Point(4, 29)
        Me.TextBox3008.MaxLength = 7
        Me.TextBox3008.Name = "TextBox3008"
        Me.TextBox3008.Size = New System.Drawing.Size(44, 20)
        Me.TextBox3008.TabIndex = 1
        Me.TextBox3008.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(50, 32)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(24, 13)
        Me.Label222.TabIndex = 2
        Me.Label222.Text = "kW"
        '
        'TextBox4008
        '
        Me.TextBox4008.BackColor = System.Drawing.Color.White
        Me.TextBox4008.Location = New System.Drawing.Point(4, 51)
        Me.TextBox4008.MaxLength = 7
        Me.TextBox4008.Name = "TextBox4008"
        Me.TextBox4008.Size = New System.Drawing.Size(44, 20)
        Me.TextBox4008.TabIndex = 3
        Me.TextBox4008.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(50, 54)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(24, 13)
        Me.Label221.TabIndex = 4
        Me.Label221.Text = "EER"
        '
        'GroupBox77
        '
        Me.GroupBox77.Controls.Add(Me.TextBox4010)
        Me.GroupBox77.Controls.Add(Me.Label224)
        Me.GroupBox77.Controls.Add(Me.TextBox3010)
        Me.GroupBox77.Controls.Add(Me.Label225)
        Me.GroupBox77.Controls.Add(Me.Label226)
        Me.GroupBox77.Location = New System.Drawing.Point(334, 96)
        Me.GroupBox77.Name = "GroupBox77"
        Me.GroupBox77.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox77.TabIndex = 81
        Me.GroupBox77.TabStop = False
        '
        'Label226
        '
        Me.Label226.Location = New System.Drawing.Point(4, 14)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(70, 13)
        Me.Label226.TabIndex = 0
        Me.Label226.Text = "A35/W7"
        '
        'TextBox3010
        '
        Me.TextBox3010.BackColor = System.Drawing.Color.White
        Me.TextBox3010.Location = New System.Drawing.Point(4, 29)
        Me.TextBox3010.MaxLength = 7
        Me.TextBox3010.Name = "TextBox3010"
        Me.TextBox3010.Size = New System.Drawing.Size(44, 20)
        Me.TextBox3010.TabIndex = 1
        Me.TextBox3010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(50, 32)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(24, 13)
        Me.Label225.TabIndex = 2
        Me.Label225.Text = "kW"
        '
        'TextBox4010
        '
        Me.TextBox4010.BackColor = System.Drawing.Color.White
        Me.TextBox4010.Location = New System.Drawing.Point(4, 51)
        Me.TextBox4010.MaxLength = 7
        Me.TextBox4010.Name = "TextBox4010"
        Me.TextBox4010.Size = New System.Drawing.Size(44, 20)
        Me.TextBox4010.TabIndex = 3
        Me.TextBox4010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(50, 54)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(24, 13)
        Me.Label224.TabIndex = 4
        Me.Label224.Text = "EER"
        '
        'GroupBox78
        '
        Me.GroupBox78.Controls.Add(Me.TextBox4006)
        Me.GroupBox78.Controls.Add(Me.Label227)
        Me.GroupBox78.Controls.Add(Me.TextBox3006)
        Me.GroupBox78.Controls.Add(Me.Label228)
        Me.GroupBox78.Controls.Add(Me.Label229)
        Me.GroupBox78.Location = New System.Drawing.Point(6, 96)
        Me.GroupBox78.Name = "GroupBox78"
        Me.GroupBox78.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox78.TabIndex = 82
        Me.GroupBox78.TabStop = False
        '
        'Label229
        '
        Me.Label229.Location = New System.Drawing.Point(4, 14)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(70, 13)
        Me.Label229.TabIndex = 0
        Me.Label229.Text = "A20/W7"
        '
        'TextBox3006
        '
        Me.TextBox3006.BackColor = System.Drawing.Color.White
        Me.TextBox3006.Location = New System.Drawing.Point(4, 29)
        Me.TextBox3006.MaxLength = 7
        Me.TextBox3006.Name = "TextBox3006"
        Me.TextBox3006.Size = New System.Drawing.Size(44, 20)
        Me.TextBox3006.TabIndex = 1
        Me.TextBox3006.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(50, 32)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(24, 13)
        Me.Label228.TabIndex = 2
        Me.Label228.Text = "kW"
        '
        'TextBox4006
        '
        Me.TextBox4006.BackColor = System.Drawing.Color.White
        Me.TextBox4006.Location = New System.Drawing.Point(4, 51)
        Me.TextBox4006.MaxLength = 7
        Me.TextBox4006.Name = "TextBox4006"
        Me.TextBox4006.Size = New System.Drawing.Size(44, 20)
        Me.TextBox4006.TabIndex = 3
        Me.TextBox4006.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(50, 54)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(24, 13)
        Me.Label227.TabIndex = 4
        Me.Label227.Text = "EER"
        '
        'GroupBox73
        '
        Me.GroupBox73.Controls.Add(Me.TextBox4004)
        Me.GroupBox73.Controls.Add(Me.Label212)
        Me.GroupBox73.Controls.Add(Me.TextBox3004)
        Me.GroupBox73.Controls.Add(Me.Label213)
        Me.GroupBox73.Controls.Add(Me.Label214)
        Me.GroupBox73.Location = New System.Drawing.Point(252, 18)
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox73.TabIndex = 83
        Me.GroupBox73.TabStop = False
        '
        'Label214
        '
        Me.Label214.Location = New System.Drawing.Point(4, 14)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(70, 13)
        Me.Label214.TabIndex = 0
        Me.Label214.Text = "A30/W18"
        '
        'TextBox3004
        '
        Me.TextBox3004.BackColor = System.Drawing.Color.White
        Me.TextBox3004.Location = New System.Drawing.Point(4, 29)
        Me.TextBox3004.MaxLength = 7
        Me.TextBox3004.Name = "TextBox3004"
        Me.TextBox3004.Size = New System.Drawing.Size(44, 20)
        Me.TextBox3004.TabIndex = 1
        Me.TextBox3004.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(50, 32)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(24, 13)
        Me.Label213.TabIndex = 2
        Me.Label213.Text = "kW"
        '
        'TextBox4004
        '
        Me.TextBox4004.BackColor = System.Drawing.Color.White
        Me.TextBox4004.Location = New System.Drawing.Point(4, 51)
        Me.TextBox4004.MaxLength = 7
        Me.TextBox4004.Name = "TextBox4004"
        Me.TextBox4004.Size = New System.Drawing.Size(44, 20)
        Me.TextBox4004.TabIndex = 3
        Me.TextBox4004.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(50, 54)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(24, 13)
        Me.Label212.TabIndex = 4
        Me.Label212.Text = "EER"
        '
        'GroupBox72
        '
        Me.GroupBox72.Controls.Add(Me.TextBox4002)
        Me.GroupBox72.Controls.Add(Me.Label209)
        Me.GroupBox72.Controls.Add(Me.TextBox3002)
        Me.GroupBox72.Controls.Add(Me.Label210)
        Me.GroupBox72.Controls.Add(Me.Label211)
        Me.GroupBox72.Location = New System.Drawing.Point(88, 18)
        Me.GroupBox72.Name = "GroupBox72"
        Me.GroupBox72.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox72.TabIndex = 84
        Me.GroupBox72.TabStop = False
        '
        'Label211
        '
        Me.Label211.Location = New System.Drawing.Point(4, 14)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(70, 13)
        Me.Label211.TabIndex = 0
        Me.Label211.Text = "A25/W18"
        '
        'TextBox3002
        '
        Me.TextBox3002.BackColor = System.Drawing.Color.White
        Me.TextBox3002.Location = New System.Drawing.Point(4, 29)
        Me.TextBox3002.MaxLength = 7
        Me.TextBox3002.Name = "TextBox3002"
        Me.TextBox3002.Size = New System.Drawing.Size(44, 20)
        Me.TextBox3002.TabIndex = 1
        Me.TextBox3002.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(50, 32)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(24, 13)
        Me.Label210.TabIndex = 2
        Me.Label210.Text = "kW"
        '
        'TextBox4002
        '
        Me.TextBox4002.BackColor = System.Drawing.Color.White
        Me.TextBox4002.Location = New System.Drawing.Point(4, 51)
        Me.TextBox4002.MaxLength = 7
        Me.TextBox4002.Name = "TextBox4002"
        Me.TextBox4002.Size = New System.Drawing.Size(44, 20)
        Me.TextBox4002.TabIndex = 3
        Me.TextBox4002.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(50, 54)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(24, 13)
        Me.Label209.TabIndex = 4
        Me.Label209.Text = "EER"
        '
        'GroupBox71
        '
        Me.GroupBox71.Controls.Add(Me.TextBox4003)
        Me.GroupBox71.Controls.Add(Me.Label206)
        Me.GroupBox71.Controls.Add(Me.TextBox3003)
        Me.GroupBox71.Controls.Add(Me.Label207)
        Me.GroupBox71.Controls.Add(Me.Label208)
        Me.GroupBox71.Location = New System.Drawing.Point(170, 18)
        Me.GroupBox71.Name = "GroupBox71"
        Me.GroupBox71.Size = New System.Drawing.Size(78, 74)
        Me.GroupBox71.TabIndex = 85
        Me.GroupBox71.TabStop = False
        '
        'Label208
        '
        Me.Label208.Location = New System.Drawing.Point(4, 14)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(70, 13)
        Me.Label208.TabIndex = 0
        Me.Label208.Text = "A27/W18"
        '
        'TextBox3003
        '
        Me.TextBox3003.BackColor = System.Drawing.Color.White
        Me.TextBox3003.Location = New System.Drawing.Point(4, 29)
        Me.TextBox3003.MaxLength = 7
        Me.TextBox3003.Name = "TextBox3003"
        Me.TextBox3003.Size = New System.Drawing.Size(44, 20)
        Me.TextBox3003.TabIndex = 1
        Me.TextBox3003.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(50, 32)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(24, 13)
        Me.Label207.TabIndex = 2
        Me.Label207.Text = "kW"
        '
        'TextBox4003
        '
        Me.TextBox4003.BackColor = System.Drawing.Color.White
        Me.TextBox4003.Location = New System.Drawing.Point(4, 51)
        Me.TextBox4003.MaxLength = 7
        Me.TextBox4003.Name = "TextBox4003"
        Me.TextBox4003.Size = New System.Drawing.Size(44, 20)
        Me.TextBox4003.TabIndex = 3
        Me.TextBox4003.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(50, 54)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(24, 13)
        Me.Label206.TabIndex = 4
        Me.Label206.Text = "EER"
        '
        'BRIRARIX_Waermepumpe_Details
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(938, 738)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox20)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BRIRARIX_Waermepumpe_Details"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Messwerte"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox53.PerformLayout()
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.GroupBox55.ResumeLayout(False)
        Me.GroupBox55.PerformLayout()
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox56.PerformLayout()
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox57.PerformLayout()
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox58.PerformLayout()
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox60.PerformLayout()
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox61.PerformLayout()
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox62.PerformLayout()
        Me.GroupBox63.ResumeLayout(False)
        Me.GroupBox63.PerformLayout()
        Me.GroupBox64.ResumeLayout(False)
        Me.GroupBox64.PerformLayout()
        Me.GroupBox65.ResumeLayout(False)
        Me.GroupBox65.PerformLayout()
        Me.GroupBox66.ResumeLayout(False)
        Me.GroupBox66.PerformLayout()
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox67.PerformLayout()
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox68.PerformLayout()
        Me.GroupBox69.ResumeLayout(False)
        Me.GroupBox69.PerformLayout()
        Me.GroupBox70.ResumeLayout(False)
        Me.GroupBox70.PerformLayout()
        Me.GroupBox74.ResumeLayout(False)
        Me.GroupBox74.PerformLayout()
        Me.GroupBox75.ResumeLayout(False)
        Me.GroupBox75.PerformLayout()
        Me.GroupBox76.ResumeLayout(False)
        Me.GroupBox76.PerformLayout()
        Me.GroupBox77.ResumeLayout(False)
        Me.GroupBox77.PerformLayout()
        Me.GroupBox78.ResumeLayout(False)
        Me.GroupBox78.PerformLayout()
        Me.GroupBox73.ResumeLayout(False)
        Me.GroupBox73.PerformLayout()
        Me.GroupBox72.ResumeLayout(False)
        Me.GroupBox72.PerformLayout()
        Me.GroupBox71.ResumeLayout(False)
        Me.GroupBox71.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1002 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2002 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2031 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBox1031 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2030 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TextBox1030 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2029 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TextBox1029 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2028 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TextBox1028 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2026 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TextBox1026 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2024 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents TextBox1024 As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2020 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox1020 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2019 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox1019 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2018 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox1018 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2017 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox1017 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2015 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox1015 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2013 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBox1013 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2009 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox1009 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2008 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox1008 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2007 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox1007 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2006 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1006 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2004 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1004 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox37 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4005 As System.Windows.Forms.TextBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents TextBox3005 As System.Windows.Forms.TextBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents GroupBox38 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4001 As System.Windows.Forms.TextBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents TextBox3001 As System.Windows.Forms.TextBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2032 As System.Windows.Forms.TextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents TextBox1032 As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents GroupBox34 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2021 As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents TextBox1021 As System.Windows.Forms.TextBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2010 As System.Windows.Forms.TextBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents TextBox1010 As System.Windows.Forms.TextBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2033 As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents TextBox1033 As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents GroupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2022 As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents TextBox1022 As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2011 As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents TextBox1011 As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2027 As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents TextBox1027 As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2016 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents TextBox1016 As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2005 As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents TextBox1005 As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2025 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TextBox1025 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2014 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents TextBox1014 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2003 As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents TextBox1003 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2023 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox1023 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2012 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TextBox1012 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2001 As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TextBox1001 As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents GroupBox36 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2065 As System.Windows.Forms.TextBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents TextBox1065 As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents GroupBox39 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2054 As System.Windows.Forms.TextBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents TextBox1054 As System.Windows.Forms.TextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents GroupBox40 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2043 As System.Windows.Forms.TextBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents TextBox1043 As System.Windows.Forms.TextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents GroupBox41 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2066 As System.Windows.Forms.TextBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents TextBox1066 As System.Windows.Forms.TextBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents GroupBox42 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2055 As System.Windows.Forms.TextBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents TextBox1055 As System.Windows.Forms.TextBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents GroupBox43 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2044 As System.Windows.Forms.TextBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents TextBox1044 As System.Windows.Forms.TextBox
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents GroupBox44 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2060 As System.Windows.Forms.TextBox
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents TextBox1060 As System.Windows.Forms.TextBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents GroupBox45 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2049 As System.Windows.Forms.TextBox
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents TextBox1049 As System.Windows.Forms.TextBox
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents GroupBox46 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2038 As System.Windows.Forms.TextBox
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents TextBox1038 As System.Windows.Forms.TextBox
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents GroupBox47 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2058 As System.Windows.Forms.TextBox
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents TextBox1058 As System.Windows.Forms.TextBox
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents GroupBox48 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2047 As System.Windows.Forms.TextBox
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents TextBox1047 As System.Windows.Forms.TextBox
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents GroupBox49 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2036 As System.Windows.Forms.TextBox
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents TextBox1036 As System.Windows.Forms.TextBox
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents GroupBox50 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2056 As System.Windows.Forms.TextBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents TextBox1056 As System.Windows.Forms.TextBox
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents GroupBox51 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2045 As System.Windows.Forms.TextBox
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents TextBox1045 As System.Windows.Forms.TextBox
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents GroupBox52 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2034 As System.Windows.Forms.TextBox
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents TextBox1034 As System.Windows.Forms.TextBox
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents GroupBox53 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2064 As System.Windows.Forms.TextBox
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents TextBox1064 As System.Windows.Forms.TextBox
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents GroupBox54 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2063 As System.Windows.Forms.TextBox
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents TextBox1063 As System.Windows.Forms.TextBox
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents GroupBox55 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2062 As System.Windows.Forms.TextBox
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents TextBox1062 As System.Windows.Forms.TextBox
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents GroupBox56 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2061 As System.Windows.Forms.TextBox
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents TextBox1061 As System.Windows.Forms.TextBox
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents GroupBox57 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2059 As System.Windows.Forms.TextBox
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents TextBox1059 As System.Windows.Forms.TextBox
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents GroupBox58 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2057 As System.Windows.Forms.TextBox
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents TextBox1057 As System.Windows.Forms.TextBox
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents GroupBox59 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2053 As System.Windows.Forms.TextBox
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents TextBox1053 As System.Windows.Forms.TextBox
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents GroupBox60 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2052 As System.Windows.Forms.TextBox
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents TextBox1052 As System.Windows.Forms.TextBox
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents GroupBox61 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2051 As System.Windows.Forms.TextBox
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents TextBox1051 As System.Windows.Forms.TextBox
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents GroupBox62 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2050 As System.Windows.Forms.TextBox
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents TextBox1050 As System.Windows.Forms.TextBox
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents GroupBox63 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2048 As System.Windows.Forms.TextBox
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents TextBox1048 As System.Windows.Forms.TextBox
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents GroupBox64 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2046 As System.Windows.Forms.TextBox
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents TextBox1046 As System.Windows.Forms.TextBox
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents GroupBox65 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2042 As System.Windows.Forms.TextBox
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents TextBox1042 As System.Windows.Forms.TextBox
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents GroupBox66 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2041 As System.Windows.Forms.TextBox
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents TextBox1041 As System.Windows.Forms.TextBox
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents GroupBox67 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2040 As System.Windows.Forms.TextBox
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents TextBox1040 As System.Windows.Forms.TextBox
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents GroupBox68 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2039 As System.Windows.Forms.TextBox
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents TextBox1039 As System.Windows.Forms.TextBox
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents GroupBox69 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2037 As System.Windows.Forms.TextBox
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents TextBox1037 As System.Windows.Forms.TextBox
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents GroupBox70 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2035 As System.Windows.Forms.TextBox
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents TextBox1035 As System.Windows.Forms.TextBox
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents GroupBox74 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4009 As System.Windows.Forms.TextBox
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents TextBox3009 As System.Windows.Forms.TextBox
    Friend WithEvents Label216 As System.Windows.Forms.Label
    Friend WithEvents Label217 As System.Windows.Forms.Label
    Friend WithEvents GroupBox75 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4007 As System.Windows.Forms.TextBox
    Friend WithEvents Label218 As System.Windows.Forms.Label
    Friend WithEvents TextBox3007 As System.Windows.Forms.TextBox
    Friend WithEvents Label219 As System.Windows.Forms.Label
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents GroupBox76 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4008 As System.Windows.Forms.TextBox
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents TextBox3008 As System.Windows.Forms.TextBox
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents GroupBox77 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4010 As System.Windows.Forms.TextBox
    Friend WithEvents Label224 As System.Windows.Forms.Label
    Friend WithEvents TextBox3010 As System.Windows.Forms.TextBox
    Friend WithEvents Label225 As System.Windows.Forms.Label
    Friend WithEvents Label226 As System.Windows.Forms.Label
    Friend WithEvents GroupBox78 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4006 As System.Windows.Forms.TextBox
    Friend WithEvents Label227 As System.Windows.Forms.Label
    Friend WithEvents TextBox3006 As System.Windows.Forms.TextBox
    Friend WithEvents Label228 As System.Windows.Forms.Label
    Friend WithEvents Label229 As System.Windows.Forms.Label
    Friend WithEvents GroupBox73 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4004 As System.Windows.Forms.TextBox
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents TextBox3004 As System.Windows.Forms.TextBox
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents GroupBox72 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4002 As System.Windows.Forms.TextBox
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents TextBox3002 As System.Windows.Forms.TextBox
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents GroupBox71 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4003 As System.Windows.Forms.TextBox
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents TextBox3003 As System.Windows.Forms.TextBox
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
End Class
