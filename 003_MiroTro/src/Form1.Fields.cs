using System;
using System.Net;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace MiroTro
{
    // Declarations that no file of this part holds: the backing fields of the WithEvents-style
    // properties, the controls the code uses and declares nowhere, and the fields the constructor sets.
    public partial class Form1 : Form
    {
        [AccessedThroughProperty("Button93")]
        private Button _Button93;

        [AccessedThroughProperty("Button102")]
        private Button _Button102;

        [AccessedThroughProperty("Button103")]
        private Button _Button103;

        [AccessedThroughProperty("Button104")]
        private Button _Button104;

        [AccessedThroughProperty("Button105")]
        private Button _Button105;

        [AccessedThroughProperty("Button106")]
        private Button _Button106;

        [AccessedThroughProperty("Button107")]
        private Button _Button107;

        [AccessedThroughProperty("Button108")]
        private Button _Button108;

        [AccessedThroughProperty("Button109")]
        private Button _Button109;

        [AccessedThroughProperty("Button110")]
        private Button _Button110;

        [AccessedThroughProperty("Button111")]
        private Button _Button111;

        [AccessedThroughProperty("Button112")]
        private Button _Button112;

        [AccessedThroughProperty("Button113")]
        private Button _Button113;

        [AccessedThroughProperty("Button114")]
        private Button _Button114;

        [AccessedThroughProperty("Button115")]
        private Button _Button115;

        [AccessedThroughProperty("Button116")]
        private Button _Button116;

        [AccessedThroughProperty("Button117")]
        private Button _Button117;

        [AccessedThroughProperty("Button118")]
        private Button _Button118;

        [AccessedThroughProperty("Button119")]
        private Button _Button119;

        [AccessedThroughProperty("Button120")]
        private Button _Button120;

        [AccessedThroughProperty("Button121")]
        private Button _Button121;

        [AccessedThroughProperty("Button122")]
        private Button _Button122;

        [AccessedThroughProperty("Button123")]
        private Button _Button123;

        [AccessedThroughProperty("Button124")]
        private Button _Button124;

        [AccessedThroughProperty("Button125")]
        private Button _Button125;

        [AccessedThroughProperty("Button126")]
        private Button _Button126;

        [AccessedThroughProperty("Button127")]
        private Button _Button127;

        [AccessedThroughProperty("Button128")]
        private Button _Button128;

        [AccessedThroughProperty("Button129")]
        private Button _Button129;

        [AccessedThroughProperty("Button130")]
        private Button _Button130;

        [AccessedThroughProperty("CheckBox2")]
        private CheckBox _CheckBox2;

        [AccessedThroughProperty("FlowLayoutPanel1")]
        private FlowLayoutPanel _FlowLayoutPanel1;

        [AccessedThroughProperty("GroupBox9")]
        private GroupBox _GroupBox9;

        [AccessedThroughProperty("GroupBox10")]
        private GroupBox _GroupBox10;

        [AccessedThroughProperty("GroupBox11")]
        private GroupBox _GroupBox11;

        [AccessedThroughProperty("GroupBox12")]
        private GroupBox _GroupBox12;

        [AccessedThroughProperty("GroupBox15")]
        private GroupBox _GroupBox15;

        [AccessedThroughProperty("GroupBox16")]
        private GroupBox _GroupBox16;

        [AccessedThroughProperty("GroupBox17")]
        private GroupBox _GroupBox17;

        [AccessedThroughProperty("GroupBox18")]
        private GroupBox _GroupBox18;

        [AccessedThroughProperty("GroupBox19")]
        private GroupBox _GroupBox19;

        [AccessedThroughProperty("GroupBox20")]
        private GroupBox _GroupBox20;

        [AccessedThroughProperty("GroupBox22")]
        private GroupBox _GroupBox22;

        [AccessedThroughProperty("GroupBox23")]
        private GroupBox _GroupBox23;

        [AccessedThroughProperty("Label118")]
        private Label _Label118;

        [AccessedThroughProperty("Label120")]
        private Label _Label120;

        [AccessedThroughProperty("Label121")]
        private Label _Label121;

        [AccessedThroughProperty("Label122")]
        private Label _Label122;

        [AccessedThroughProperty("Label123")]
        private Label _Label123;

        [AccessedThroughProperty("Label124")]
        private Label _Label124;

        [AccessedThroughProperty("Label125")]
        private Label _Label125;

        [AccessedThroughProperty("Label131")]
        private Label _Label131;

        [AccessedThroughProperty("Label132")]
        private Label _Label132;

        [AccessedThroughProperty("Label133")]
        private Label _Label133;

        [AccessedThroughProperty("Label134")]
        private Label _Label134;

        [AccessedThroughProperty("Label135")]
        private Label _Label135;

        [AccessedThroughProperty("Label136")]
        private Label _Label136;

        [AccessedThroughProperty("Label137")]
        private Label _Label137;

        [AccessedThroughProperty("Label138")]
        private Label _Label138;

        [AccessedThroughProperty("Label139")]
        private Label _Label139;

        [AccessedThroughProperty("Label140")]
        private Label _Label140;

        [AccessedThroughProperty("Label141")]
        private Label _Label141;

        [AccessedThroughProperty("Label142")]
        private Label _Label142;

        [AccessedThroughProperty("Label145")]
        private Label _Label145;

        [AccessedThroughProperty("Label146")]
        private Label _Label146;

        [AccessedThroughProperty("Label147")]
        private Label _Label147;

        [AccessedThroughProperty("Label148")]
        private Label _Label148;

        [AccessedThroughProperty("Label149")]
        private Label _Label149;

        [AccessedThroughProperty("Label150")]
        private Label _Label150;

        [AccessedThroughProperty("Label252")]
        private Label _Label252;

        [AccessedThroughProperty("Label287")]
        private Label _Label287;

        [AccessedThroughProperty("Label288")]
        private Label _Label288;

        [AccessedThroughProperty("Label289")]
        private Label _Label289;

        [AccessedThroughProperty("Label291")]
        private Label _Label291;

        [AccessedThroughProperty("Label292")]
        private Label _Label292;

        [AccessedThroughProperty("Label293")]
        private Label _Label293;

        [AccessedThroughProperty("Label294")]
        private Label _Label294;

        [AccessedThroughProperty("Label295")]
        private Label _Label295;

        [AccessedThroughProperty("Label296")]
        private Label _Label296;

        [AccessedThroughProperty("Label297")]
        private Label _Label297;

        [AccessedThroughProperty("Label298")]
        private Label _Label298;

        [AccessedThroughProperty("Label299")]
        private Label _Label299;

        [AccessedThroughProperty("Label300")]
        private Label _Label300;

        [AccessedThroughProperty("Label302")]
        private Label _Label302;

        [AccessedThroughProperty("Label303")]
        private Label _Label303;

        [AccessedThroughProperty("Label304")]
        private Label _Label304;

        [AccessedThroughProperty("Label305")]
        private Label _Label305;

        [AccessedThroughProperty("Label306")]
        private Label _Label306;

        [AccessedThroughProperty("Label307")]
        private Label _Label307;

        [AccessedThroughProperty("Label308")]
        private Label _Label308;

        [AccessedThroughProperty("Label309")]
        private Label _Label309;

        [AccessedThroughProperty("Label310")]
        private Label _Label310;

        [AccessedThroughProperty("Label311")]
        private Label _Label311;

        [AccessedThroughProperty("Label312")]
        private Label _Label312;

        [AccessedThroughProperty("Label313")]
        private Label _Label313;

        [AccessedThroughProperty("Label314")]
        private Label _Label314;

        [AccessedThroughProperty("Label318")]
        private Label _Label318;

        [AccessedThroughProperty("Label319")]
        private Label _Label319;

        [AccessedThroughProperty("Label320")]
        private Label _Label320;

        [AccessedThroughProperty("Label321")]
        private Label _Label321;

        [AccessedThroughProperty("Label322")]
        private Label _Label322;

        [AccessedThroughProperty("Label323")]
        private Label _Label323;

        [AccessedThroughProperty("Label324")]
        private Label _Label324;

        [AccessedThroughProperty("Label325")]
        private Label _Label325;

        [AccessedThroughProperty("Label326")]
        private Label _Label326;

        [AccessedThroughProperty("Label327")]
        private Label _Label327;

        [AccessedThroughProperty("Label328")]
        private Label _Label328;

        [AccessedThroughProperty("Label329")]
        private Label _Label329;

        [AccessedThroughProperty("Label330")]
        private Label _Label330;

        [AccessedThroughProperty("Label331")]
        private Label _Label331;

        [AccessedThroughProperty("Label332")]
        private Label _Label332;

        [AccessedThroughProperty("Label333")]
        private Label _Label333;

        [AccessedThroughProperty("Label334")]
        private Label _Label334;

        [AccessedThroughProperty("Label335")]
        private Label _Label335;

        [AccessedThroughProperty("Label336")]
        private Label _Label336;

        [AccessedThroughProperty("Label337")]
        private Label _Label337;

        [AccessedThroughProperty("Label338")]
        private Label _Label338;

        [AccessedThroughProperty("Label339")]
        private Label _Label339;

        [AccessedThroughProperty("Label340")]
        private Label _Label340;

        [AccessedThroughProperty("Label341")]
        private Label _Label341;

        [AccessedThroughProperty("Label342")]
        private Label _Label342;

        [AccessedThroughProperty("Label343")]
        private Label _Label343;

        [AccessedThroughProperty("Label446")]
        private Label _Label446;

        [AccessedThroughProperty("Label447")]
        private Label _Label447;

        [AccessedThroughProperty("Label449")]
        private Label _Label449;

        [AccessedThroughProperty("Label450")]
        private Label _Label450;

        [AccessedThroughProperty("Label451")]
        private Label _Label451;

        [AccessedThroughProperty("Label471")]
        private Label _Label471;

        [AccessedThroughProperty("Label472")]
        private Label _Label472;

        [AccessedThroughProperty("Label473")]
        private Label _Label473;

        [AccessedThroughProperty("Label474")]
        private Label _Label474;

        [AccessedThroughProperty("Label475")]
        private Label _Label475;

        [AccessedThroughProperty("Label476")]
        private Label _Label476;

        [AccessedThroughProperty("Label477")]
        private Label _Label477;

        [AccessedThroughProperty("Label478")]
        private Label _Label478;

        [AccessedThroughProperty("Label479")]
        private Label _Label479;

        [AccessedThroughProperty("Label480")]
        private Label _Label480;

        [AccessedThroughProperty("Label481")]
        private Label _Label481;

        [AccessedThroughProperty("Label482")]
        private Label _Label482;

        [AccessedThroughProperty("Label483")]
        private Label _Label483;

        [AccessedThroughProperty("Label484")]
        private Label _Label484;

        [AccessedThroughProperty("Label485")]
        private Label _Label485;

        [AccessedThroughProperty("Label486")]
        private Label _Label486;

        [AccessedThroughProperty("Label487")]
        private Label _Label487;

        [AccessedThroughProperty("Label488")]
        private Label _Label488;

        [AccessedThroughProperty("Label489")]
        private Label _Label489;

        [AccessedThroughProperty("Label490")]
        private Label _Label490;

        [AccessedThroughProperty("Label491")]
        private Label _Label491;

        [AccessedThroughProperty("Label492")]
        private Label _Label492;

        [AccessedThroughProperty("Label493")]
        private Label _Label493;

        [AccessedThroughProperty("Label494")]
        private Label _Label494;

        [AccessedThroughProperty("Label495")]
        private Label _Label495;

        [AccessedThroughProperty("LinkLabel3")]
        private LinkLabel _LinkLabel3;

        [AccessedThroughProperty("LinkLabel4")]
        private LinkLabel _LinkLabel4;

        [AccessedThroughProperty("LinkLabel5")]
        private LinkLabel _LinkLabel5;

        [AccessedThroughProperty("LinkLabel6")]
        private LinkLabel _LinkLabel6;

        [AccessedThroughProperty("Panel8")]
        private Panel _Panel8;

        [AccessedThroughProperty("Panel11")]
        private Panel _Panel11;

        [AccessedThroughProperty("Panel12")]
        private Panel _Panel12;

        [AccessedThroughProperty("Panel13")]
        private Panel _Panel13;

        [AccessedThroughProperty("Panel14")]
        private Panel _Panel14;

        [AccessedThroughProperty("Panel15")]
        private Panel _Panel15;

        [AccessedThroughProperty("Panel16")]
        private Panel _Panel16;

        [AccessedThroughProperty("Panel17")]
        private Panel _Panel17;

        [AccessedThroughProperty("Panel18")]
        private Panel _Panel18;

        [AccessedThroughProperty("Panel19")]
        private Panel _Panel19;

        [AccessedThroughProperty("Panel20")]
        private Panel _Panel20;

        [AccessedThroughProperty("Panel21")]
        private Panel _Panel21;

        [AccessedThroughProperty("Panel22")]
        private Panel _Panel22;

        [AccessedThroughProperty("Panel23")]
        private Panel _Panel23;

        [AccessedThroughProperty("Panel24")]
        private Panel _Panel24;

        [AccessedThroughProperty("Panel25")]
        private Panel _Panel25;

        [AccessedThroughProperty("Panel26")]
        private Panel _Panel26;

        [AccessedThroughProperty("Panel27")]
        private Panel _Panel27;

        [AccessedThroughProperty("Panel28")]
        private Panel _Panel28;

        [AccessedThroughProperty("Panel29")]
        private Panel _Panel29;

        [AccessedThroughProperty("Panel30")]
        private Panel _Panel30;

        [AccessedThroughProperty("Panel31")]
        private Panel _Panel31;

        [AccessedThroughProperty("Panel32")]
        private Panel _Panel32;

        [AccessedThroughProperty("Panel33")]
        private Panel _Panel33;

        [AccessedThroughProperty("Panel34")]
        private Panel _Panel34;

        [AccessedThroughProperty("Panel35")]
        private Panel _Panel35;

        [AccessedThroughProperty("Panel36")]
        private Panel _Panel36;

        [AccessedThroughProperty("Panel37")]
        private Panel _Panel37;

        [AccessedThroughProperty("PictureBox11")]
        private PictureBox _PictureBox11;

        [AccessedThroughProperty("PictureBox12")]
        private PictureBox _PictureBox12;

        [AccessedThroughProperty("PictureBox13")]
        private PictureBox _PictureBox13;

        [AccessedThroughProperty("PictureBox14")]
        private PictureBox _PictureBox14;

        [AccessedThroughProperty("PictureBox17")]
        private PictureBox _PictureBox17;

        [AccessedThroughProperty("PictureBox18")]
        private PictureBox _PictureBox18;

        [AccessedThroughProperty("PictureBox19")]
        private PictureBox _PictureBox19;

        [AccessedThroughProperty("PictureBox20")]
        private PictureBox _PictureBox20;

        [AccessedThroughProperty("PictureBox21")]
        private PictureBox _PictureBox21;

        [AccessedThroughProperty("PictureBox22")]
        private PictureBox _PictureBox22;

        [AccessedThroughProperty("PictureBox24")]
        private PictureBox _PictureBox24;

        [AccessedThroughProperty("PictureBox25")]
        private PictureBox _PictureBox25;

        [AccessedThroughProperty("PictureBox40")]
        private PictureBox _PictureBox40;

        [AccessedThroughProperty("PictureBox41")]
        private PictureBox _PictureBox41;

        [AccessedThroughProperty("PictureBox42")]
        private PictureBox _PictureBox42;

        [AccessedThroughProperty("PictureBox43")]
        private PictureBox _PictureBox43;

        [AccessedThroughProperty("PictureBox44")]
        private PictureBox _PictureBox44;

        [AccessedThroughProperty("PictureBox45")]
        private PictureBox _PictureBox45;

        [AccessedThroughProperty("PictureBox46")]
        private PictureBox _PictureBox46;

        [AccessedThroughProperty("PictureBox66")]
        private PictureBox _PictureBox66;

        [AccessedThroughProperty("PictureBox67")]
        private PictureBox _PictureBox67;

        [AccessedThroughProperty("PictureBox70")]
        private PictureBox _PictureBox70;

        [AccessedThroughProperty("PictureBox73")]
        private PictureBox _PictureBox73;

        [AccessedThroughProperty("PictureBox76")]
        private PictureBox _PictureBox76;

        [AccessedThroughProperty("PictureBox79")]
        private PictureBox _PictureBox79;

        [AccessedThroughProperty("PictureBox82")]
        private PictureBox _PictureBox82;

        [AccessedThroughProperty("PictureBox87")]
        private System.Windows.Forms.PictureBox _PictureBox87;

        [AccessedThroughProperty("PictureBox88")]
        private System.Windows.Forms.PictureBox _PictureBox88;

        [AccessedThroughProperty("PictureBox91")]
        private System.Windows.Forms.PictureBox _PictureBox91;

        [AccessedThroughProperty("PictureBox94")]
        private System.Windows.Forms.PictureBox _PictureBox94;

        [AccessedThroughProperty("PictureBox95")]
        private System.Windows.Forms.PictureBox _PictureBox95;

        [AccessedThroughProperty("PictureBox96")]
        private System.Windows.Forms.PictureBox _PictureBox96;

        [AccessedThroughProperty("PictureBox97")]
        private System.Windows.Forms.PictureBox _PictureBox97;

        [AccessedThroughProperty("PictureBox98")]
        private System.Windows.Forms.PictureBox _PictureBox98;

        [AccessedThroughProperty("PictureBox99")]
        private System.Windows.Forms.PictureBox _PictureBox99;

        [AccessedThroughProperty("PictureBox100")]
        private System.Windows.Forms.PictureBox _PictureBox100;

        [AccessedThroughProperty("PictureBox101")]
        private System.Windows.Forms.PictureBox _PictureBox101;

        [AccessedThroughProperty("PictureBox102")]
        private System.Windows.Forms.PictureBox _PictureBox102;

        [AccessedThroughProperty("PictureBox103")]
        private System.Windows.Forms.PictureBox _PictureBox103;

        [AccessedThroughProperty("PictureBox104")]
        private System.Windows.Forms.PictureBox _PictureBox104;

        [AccessedThroughProperty("PictureBox105")]
        private System.Windows.Forms.PictureBox _PictureBox105;

        [AccessedThroughProperty("PictureBox106")]
        private System.Windows.Forms.PictureBox _PictureBox106;

        [AccessedThroughProperty("ProgressBar1")]
        private ProgressBar _ProgressBar1;

        [AccessedThroughProperty("ProgressBar29")]
        private ProgressBar _ProgressBar29;

        [AccessedThroughProperty("ProgressBar31")]
        private ProgressBar _ProgressBar31;

        [AccessedThroughProperty("ProgressBar32")]
        private ProgressBar _ProgressBar32;

        [AccessedThroughProperty("ProgressBar33")]
        private ProgressBar _ProgressBar33;

        [AccessedThroughProperty("ProgressBar34")]
        private ProgressBar _ProgressBar34;

        [AccessedThroughProperty("ProgressBar35")]
        private ProgressBar _ProgressBar35;

        [AccessedThroughProperty("ProgressBar36")]
        private ProgressBar _ProgressBar36;

        [AccessedThroughProperty("ProgressBar37")]
        private System.Windows.Forms.ProgressBar _ProgressBar37;

        [AccessedThroughProperty("ProgressBar38")]
        private System.Windows.Forms.ProgressBar _ProgressBar38;

        [AccessedThroughProperty("ProgressBar39")]
        private System.Windows.Forms.ProgressBar _ProgressBar39;

        [AccessedThroughProperty("ProgressBar40")]
        private System.Windows.Forms.ProgressBar _ProgressBar40;

        [AccessedThroughProperty("ProgressBar41")]
        private System.Windows.Forms.ProgressBar _ProgressBar41;

        [AccessedThroughProperty("ProgressBar42")]
        private System.Windows.Forms.ProgressBar _ProgressBar42;

        [AccessedThroughProperty("ProgressBar43")]
        private System.Windows.Forms.ProgressBar _ProgressBar43;

        [AccessedThroughProperty("ProgressBar44")]
        private System.Windows.Forms.ProgressBar _ProgressBar44;

        [AccessedThroughProperty("ProgressBar45")]
        private System.Windows.Forms.ProgressBar _ProgressBar45;

        [AccessedThroughProperty("ProgressBar46")]
        private System.Windows.Forms.ProgressBar _ProgressBar46;

        [AccessedThroughProperty("ProgressBar47")]
        private System.Windows.Forms.ProgressBar _ProgressBar47;

        [AccessedThroughProperty("ProgressBar48")]
        private System.Windows.Forms.ProgressBar _ProgressBar48;

        [AccessedThroughProperty("ProgressBar49")]
        private System.Windows.Forms.ProgressBar _ProgressBar49;

        [AccessedThroughProperty("ProgressBar50")]
        private System.Windows.Forms.ProgressBar _ProgressBar50;

        [AccessedThroughProperty("ProgressBar52")]
        private System.Windows.Forms.ProgressBar _ProgressBar52;

        [AccessedThroughProperty("ProgressBar53")]
        private System.Windows.Forms.ProgressBar _ProgressBar53;

        [AccessedThroughProperty("Timer13")]
        private Timer _Timer13;

        [AccessedThroughProperty("Timer14")]
        private Timer _Timer14;

        [AccessedThroughProperty("Timer15")]
        private Timer _Timer15;

        [AccessedThroughProperty("Timer17")]
        private Timer _Timer17;

        [AccessedThroughProperty("Timer18")]
        private Timer _Timer18;

        [AccessedThroughProperty("Timer19")]
        private Timer _Timer19;

        [AccessedThroughProperty("Timer20")]
        private Timer _Timer20;

        [AccessedThroughProperty("Timer21")]
        private Timer _Timer21;

        [AccessedThroughProperty("Timer22")]
        private Timer _Timer22;

        [AccessedThroughProperty("Timer23")]
        private Timer _Timer23;

        [AccessedThroughProperty("Timer24")]
        private System.Windows.Forms.Timer _Timer24;

        [AccessedThroughProperty("Timer25")]
        private System.Windows.Forms.Timer _Timer25;

        [AccessedThroughProperty("Timer26")]
        private System.Windows.Forms.Timer _Timer26;

        [AccessedThroughProperty("Timer27")]
        private System.Windows.Forms.Timer _Timer27;

        [AccessedThroughProperty("Timer28")]
        private System.Windows.Forms.Timer _Timer28;

        [AccessedThroughProperty("Timer29")]
        private System.Windows.Forms.Timer _Timer29;

        [AccessedThroughProperty("Timer30")]
        private System.Windows.Forms.Timer _Timer30;

        [field: AccessedThroughProperty("Button6")]
        internal virtual Button Button6 { get; set; }

        [field: AccessedThroughProperty("Button7")]
        internal virtual Button Button7 { get; set; }

        [field: AccessedThroughProperty("Button8")]
        internal virtual Button Button8 { get; set; }

        [field: AccessedThroughProperty("Button19")]
        internal virtual Button Button19 { get; set; }

        [field: AccessedThroughProperty("Button28")]
        internal virtual Button Button28 { get; set; }

        [field: AccessedThroughProperty("Button31")]
        internal virtual Button Button31 { get; set; }

        [field: AccessedThroughProperty("Button34")]
        internal virtual Button Button34 { get; set; }

        [field: AccessedThroughProperty("Button35")]
        internal virtual Button Button35 { get; set; }

        [field: AccessedThroughProperty("Button36")]
        internal virtual Button Button36 { get; set; }

        [field: AccessedThroughProperty("Button37")]
        internal virtual Button Button37 { get; set; }

        [field: AccessedThroughProperty("Button38")]
        internal virtual Button Button38 { get; set; }

        [field: AccessedThroughProperty("Button39")]
        internal virtual Button Button39 { get; set; }

        [field: AccessedThroughProperty("Button40")]
        internal virtual Button Button40 { get; set; }

        [field: AccessedThroughProperty("Button41")]
        internal virtual Button Button41 { get; set; }

        [field: AccessedThroughProperty("Button42")]
        internal virtual Button Button42 { get; set; }

        [field: AccessedThroughProperty("Button43")]
        internal virtual Button Button43 { get; set; }

        [field: AccessedThroughProperty("Button44")]
        internal virtual Button Button44 { get; set; }

        [field: AccessedThroughProperty("Button45")]
        internal virtual Button Button45 { get; set; }

        [field: AccessedThroughProperty("Button46")]
        internal virtual Button Button46 { get; set; }

        [field: AccessedThroughProperty("Button47")]
        internal virtual Button Button47 { get; set; }

        [field: AccessedThroughProperty("Button48")]
        internal virtual Button Button48 { get; set; }

        [field: AccessedThroughProperty("Button49")]
        internal virtual Button Button49 { get; set; }

        [field: AccessedThroughProperty("Button50")]
        internal virtual Button Button50 { get; set; }

        [field: AccessedThroughProperty("Button51")]
        internal virtual Button Button51 { get; set; }

        [field: AccessedThroughProperty("Button52")]
        internal virtual Button Button52 { get; set; }

        [field: AccessedThroughProperty("Button53")]
        internal virtual Button Button53 { get; set; }

        [field: AccessedThroughProperty("Button54")]
        internal virtual Button Button54 { get; set; }

        [field: AccessedThroughProperty("Button55")]
        internal virtual Button Button55 { get; set; }

        [field: AccessedThroughProperty("Button56")]
        internal virtual Button Button56 { get; set; }

        [field: AccessedThroughProperty("Button57")]
        internal virtual Button Button57 { get; set; }

        [field: AccessedThroughProperty("Button58")]
        internal virtual Button Button58 { get; set; }

        [field: AccessedThroughProperty("Button59")]
        internal virtual Button Button59 { get; set; }

        [field: AccessedThroughProperty("Button63")]
        internal virtual Button Button63 { get; set; }

        [field: AccessedThroughProperty("Button64")]
        internal virtual Button Button64 { get; set; }

        [field: AccessedThroughProperty("Button65")]
        internal virtual Button Button65 { get; set; }

        [field: AccessedThroughProperty("Button67")]
        internal virtual Button Button67 { get; set; }

        [field: AccessedThroughProperty("Button69")]
        internal virtual Button Button69 { get; set; }

        [field: AccessedThroughProperty("Button76")]
        internal virtual Button Button76 { get; set; }

        [field: AccessedThroughProperty("Button77")]
        internal virtual Button Button77 { get; set; }

        [field: AccessedThroughProperty("Button78")]
        internal virtual Button Button78 { get; set; }

        [field: AccessedThroughProperty("Button79")]
        internal virtual Button Button79 { get; set; }

        [field: AccessedThroughProperty("Button80")]
        internal virtual Button Button80 { get; set; }

        [field: AccessedThroughProperty("Button81")]
        internal virtual Button Button81 { get; set; }

        [field: AccessedThroughProperty("Button82")]
        internal virtual Button Button82 { get; set; }

        [field: AccessedThroughProperty("Button83")]
        internal virtual Button Button83 { get; set; }

        [field: AccessedThroughProperty("Button84")]
        internal virtual Button Button84 { get; set; }

        [field: AccessedThroughProperty("Button85")]
        internal virtual Button Button85 { get; set; }

        [field: AccessedThroughProperty("Button86")]
        internal virtual Button Button86 { get; set; }

        [field: AccessedThroughProperty("Button87")]
        internal virtual Button Button87 { get; set; }

        [field: AccessedThroughProperty("Button88")]
        internal virtual Button Button88 { get; set; }

        [field: AccessedThroughProperty("Button89")]
        internal virtual Button Button89 { get; set; }

        [field: AccessedThroughProperty("Button92")]
        internal virtual Button Button92 { get; set; }

        [field: AccessedThroughProperty("Button94")]
        internal virtual Button Button94 { get; set; }

        [field: AccessedThroughProperty("Button95")]
        internal virtual Button Button95 { get; set; }

        [field: AccessedThroughProperty("Button96")]
        internal virtual Button Button96 { get; set; }

        [field: AccessedThroughProperty("Button97")]
        internal virtual Button Button97 { get; set; }

        [field: AccessedThroughProperty("Button98")]
        internal virtual Button Button98 { get; set; }

        [field: AccessedThroughProperty("Button131")]
        internal virtual Button Button131 { get; set; }

        [field: AccessedThroughProperty("Button132")]
        internal virtual Button Button132 { get; set; }

        [field: AccessedThroughProperty("Button133")]
        internal virtual Button Button133 { get; set; }

        [field: AccessedThroughProperty("Button134")]
        internal virtual Button Button134 { get; set; }

        [field: AccessedThroughProperty("Button135")]
        internal virtual Button Button135 { get; set; }

        [field: AccessedThroughProperty("Button136")]
        internal virtual Button Button136 { get; set; }

        [field: AccessedThroughProperty("Button137")]
        internal virtual Button Button137 { get; set; }

        [field: AccessedThroughProperty("Button138")]
        internal virtual Button Button138 { get; set; }

        [field: AccessedThroughProperty("Button139")]
        internal virtual Button Button139 { get; set; }

        [field: AccessedThroughProperty("Button140")]
        internal virtual Button Button140 { get; set; }

        [field: AccessedThroughProperty("Button141")]
        internal virtual Button Button141 { get; set; }

        [field: AccessedThroughProperty("Button142")]
        internal virtual Button Button142 { get; set; }

        [field: AccessedThroughProperty("Button143")]
        internal virtual Button Button143 { get; set; }

        [field: AccessedThroughProperty("Button144")]
        internal virtual Button Button144 { get; set; }

        [field: AccessedThroughProperty("Button159")]
        internal virtual Button Button159 { get; set; }

        [field: AccessedThroughProperty("Button160")]
        internal virtual Button Button160 { get; set; }

        [field: AccessedThroughProperty("CheckBox1")]
        internal virtual CheckBox CheckBox1 { get; set; }

        [field: AccessedThroughProperty("CheckBox3")]
        internal virtual CheckBox CheckBox3 { get; set; }

        [field: AccessedThroughProperty("FlowLayoutPanel2")]
        internal virtual FlowLayoutPanel FlowLayoutPanel2 { get; set; }

        [field: AccessedThroughProperty("GroupBox1")]
        internal virtual GroupBox GroupBox1 { get; set; }

        [field: AccessedThroughProperty("GroupBox2")]
        internal virtual GroupBox GroupBox2 { get; set; }

        [field: AccessedThroughProperty("GroupBox3")]
        internal virtual GroupBox GroupBox3 { get; set; }

        [field: AccessedThroughProperty("GroupBox4")]
        internal virtual GroupBox GroupBox4 { get; set; }

        [field: AccessedThroughProperty("GroupBox5")]
        internal virtual GroupBox GroupBox5 { get; set; }

        [field: AccessedThroughProperty("GroupBox6")]
        internal virtual GroupBox GroupBox6 { get; set; }

        [field: AccessedThroughProperty("GroupBox7")]
        internal virtual GroupBox GroupBox7 { get; set; }

        [field: AccessedThroughProperty("GroupBox8")]
        internal virtual GroupBox GroupBox8 { get; set; }

        [field: AccessedThroughProperty("GroupBox13")]
        internal virtual GroupBox GroupBox13 { get; set; }

        [field: AccessedThroughProperty("GroupBox14")]
        internal virtual GroupBox GroupBox14 { get; set; }

        [field: AccessedThroughProperty("GroupBox21")]
        internal virtual GroupBox GroupBox21 { get; set; }

        [field: AccessedThroughProperty("GroupBox24")]
        internal virtual GroupBox GroupBox24 { get; set; }

        [field: AccessedThroughProperty("GroupBox25")]
        internal virtual GroupBox GroupBox25 { get; set; }

        [field: AccessedThroughProperty("GroupBox26")]
        internal virtual GroupBox GroupBox26 { get; set; }

        [field: AccessedThroughProperty("GroupBox27")]
        internal virtual GroupBox GroupBox27 { get; set; }

        [field: AccessedThroughProperty("GroupBox28")]
        internal virtual GroupBox GroupBox28 { get; set; }

        [field: AccessedThroughProperty("Label2")]
        internal virtual Label Label2 { get; set; }

        [field: AccessedThroughProperty("Label4")]
        internal virtual Label Label4 { get; set; }

        [field: AccessedThroughProperty("Label6")]
        internal virtual Label Label6 { get; set; }

        [field: AccessedThroughProperty("Label12")]
        internal virtual Label Label12 { get; set; }

        [field: AccessedThroughProperty("Label14")]
        internal virtual Label Label14 { get; set; }

        [field: AccessedThroughProperty("Label16")]
        internal virtual Label Label16 { get; set; }

        [field: AccessedThroughProperty("Label18")]
        internal virtual Label Label18 { get; set; }

        [field: AccessedThroughProperty("Label20")]
        internal virtual Label Label20 { get; set; }

        [field: AccessedThroughProperty("Label22")]
        internal virtual Label Label22 { get; set; }

        [field: AccessedThroughProperty("Label24")]
        internal virtual Label Label24 { get; set; }

        [field: AccessedThroughProperty("Label26")]
        internal virtual Label Label26 { get; set; }

        [field: AccessedThroughProperty("Label28")]
        internal virtual Label Label28 { get; set; }

        [field: AccessedThroughProperty("Label30")]
        internal virtual Label Label30 { get; set; }

        [field: AccessedThroughProperty("Label32")]
        internal virtual Label Label32 { get; set; }

        [field: AccessedThroughProperty("Label34")]
        internal virtual Label Label34 { get; set; }

        [field: AccessedThroughProperty("Label36")]
        internal virtual Label Label36 { get; set; }

        [field: AccessedThroughProperty("Label37")]
        internal virtual Label Label37 { get; set; }

        [field: AccessedThroughProperty("Label38")]
        internal virtual Label Label38 { get; set; }

        [field: AccessedThroughProperty("Label40")]
        internal virtual Label Label40 { get; set; }

        [field: AccessedThroughProperty("Label44")]
        internal virtual Label Label44 { get; set; }

        [field: AccessedThroughProperty("Label46")]
        internal virtual Label Label46 { get; set; }

        [field: AccessedThroughProperty("Label48")]
        internal virtual Label Label48 { get; set; }

        [field: AccessedThroughProperty("Label50")]
        internal virtual Label Label50 { get; set; }

        [field: AccessedThroughProperty("Label52")]
        internal virtual Label Label52 { get; set; }

        [field: AccessedThroughProperty("Label54")]
        internal virtual Label Label54 { get; set; }

        [field: AccessedThroughProperty("Label82")]
        internal virtual Label Label82 { get; set; }

        [field: AccessedThroughProperty("Label98")]
        internal virtual Label Label98 { get; set; }

        [field: AccessedThroughProperty("Label99")]
        internal virtual Label Label99 { get; set; }

        [field: AccessedThroughProperty("Label100")]
        internal virtual Label Label100 { get; set; }

        [field: AccessedThroughProperty("Label101")]
        internal virtual Label Label101 { get; set; }

        [field: AccessedThroughProperty("Label102")]
        internal virtual Label Label102 { get; set; }

        [field: AccessedThroughProperty("Label104")]
        internal virtual Label Label104 { get; set; }

        [field: AccessedThroughProperty("Label106")]
        internal virtual Label Label106 { get; set; }

        [field: AccessedThroughProperty("Label107")]
        internal virtual Label Label107 { get; set; }

        [field: AccessedThroughProperty("Label108")]
        internal virtual Label Label108 { get; set; }

        [field: AccessedThroughProperty("Label109")]
        internal virtual Label Label109 { get; set; }

        [field: AccessedThroughProperty("Label110")]
        internal virtual Label Label110 { get; set; }

        [field: AccessedThroughProperty("Label111")]
        internal virtual Label Label111 { get; set; }

        [field: AccessedThroughProperty("Label112")]
        internal virtual Label Label112 { get; set; }

        [field: AccessedThroughProperty("Label113")]
        internal virtual Label Label113 { get; set; }

        [field: AccessedThroughProperty("Label114")]
        internal virtual Label Label114 { get; set; }

        [field: AccessedThroughProperty("Label115")]
        internal virtual Label Label115 { get; set; }

        [field: AccessedThroughProperty("Label116")]
        internal virtual Label Label116 { get; set; }

        [field: AccessedThroughProperty("Label117")]
        internal virtual Label Label117 { get; set; }

        [field: AccessedThroughProperty("Label119")]
        internal virtual Label Label119 { get; set; }

        [field: AccessedThroughProperty("Label126")]
        internal virtual Label Label126 { get; set; }

        [field: AccessedThroughProperty("Label127")]
        internal virtual Label Label127 { get; set; }

        [field: AccessedThroughProperty("Label128")]
        internal virtual Label Label128 { get; set; }

        [field: AccessedThroughProperty("Label129")]
        internal virtual Label Label129 { get; set; }

        [field: AccessedThroughProperty("Label130")]
        internal virtual Label Label130 { get; set; }

        [field: AccessedThroughProperty("Label143")]
        internal virtual Label Label143 { get; set; }

        [field: AccessedThroughProperty("Label144")]
        internal virtual Label Label144 { get; set; }

        [field: AccessedThroughProperty("Label151")]
        internal virtual Label Label151 { get; set; }

        [field: AccessedThroughProperty("Label152")]
        internal virtual Label Label152 { get; set; }

        [field: AccessedThroughProperty("Label153")]
        internal virtual Label Label153 { get; set; }

        [field: AccessedThroughProperty("Label154")]
        internal virtual Label Label154 { get; set; }

        [field: AccessedThroughProperty("Label155")]
        internal virtual Label Label155 { get; set; }

        [field: AccessedThroughProperty("Label156")]
        internal virtual Label Label156 { get; set; }

        [field: AccessedThroughProperty("Label157")]
        internal virtual Label Label157 { get; set; }

        [field: AccessedThroughProperty("Label158")]
        internal virtual Label Label158 { get; set; }

        [field: AccessedThroughProperty("Label164")]
        internal virtual Label Label164 { get; set; }

        [field: AccessedThroughProperty("Label165")]
        internal virtual Label Label165 { get; set; }

        [field: AccessedThroughProperty("Label167")]
        internal virtual Label Label167 { get; set; }

        [field: AccessedThroughProperty("Label168")]
        internal virtual Label Label168 { get; set; }

        [field: AccessedThroughProperty("Label170")]
        internal virtual Label Label170 { get; set; }

        [field: AccessedThroughProperty("Label171")]
        internal virtual Label Label171 { get; set; }

        [field: AccessedThroughProperty("Label172")]
        internal virtual Label Label172 { get; set; }

        [field: AccessedThroughProperty("Label174")]
        internal virtual Label Label174 { get; set; }

        [field: AccessedThroughProperty("Label182")]
        internal virtual Label Label182 { get; set; }

        [field: AccessedThroughProperty("Label183")]
        internal virtual Label Label183 { get; set; }

        [field: AccessedThroughProperty("Label184")]
        internal virtual Label Label184 { get; set; }

        [field: AccessedThroughProperty("Label185")]
        internal virtual Label Label185 { get; set; }

        [field: AccessedThroughProperty("Label188")]
        internal virtual Label Label188 { get; set; }

        [field: AccessedThroughProperty("Label189")]
        internal virtual Label Label189 { get; set; }

        [field: AccessedThroughProperty("Label191")]
        internal virtual Label Label191 { get; set; }

        [field: AccessedThroughProperty("Label192")]
        internal virtual Label Label192 { get; set; }

        [field: AccessedThroughProperty("Label195")]
        internal virtual Label Label195 { get; set; }

        [field: AccessedThroughProperty("Label197")]
        internal virtual Label Label197 { get; set; }

        [field: AccessedThroughProperty("Label198")]
        internal virtual Label Label198 { get; set; }

        [field: AccessedThroughProperty("Label200")]
        internal virtual Label Label200 { get; set; }

        [field: AccessedThroughProperty("Label201")]
        internal virtual Label Label201 { get; set; }

        [field: AccessedThroughProperty("Label202")]
        internal virtual Label Label202 { get; set; }

        [field: AccessedThroughProperty("Label203")]
        internal virtual Label Label203 { get; set; }

        [field: AccessedThroughProperty("Label205")]
        internal virtual Label Label205 { get; set; }

        [field: AccessedThroughProperty("Label206")]
        internal virtual Label Label206 { get; set; }

        [field: AccessedThroughProperty("Label207")]
        internal virtual Label Label207 { get; set; }

        [field: AccessedThroughProperty("Label209")]
        internal virtual Label Label209 { get; set; }

        [field: AccessedThroughProperty("Label210")]
        internal virtual Label Label210 { get; set; }

        [field: AccessedThroughProperty("Label212")]
        internal virtual Label Label212 { get; set; }

        [field: AccessedThroughProperty("Label213")]
        internal virtual Label Label213 { get; set; }

        [field: AccessedThroughProperty("Label214")]
        internal virtual Label Label214 { get; set; }

        [field: AccessedThroughProperty("Label215")]
        internal virtual Label Label215 { get; set; }

        [field: AccessedThroughProperty("Label216")]
        internal virtual Label Label216 { get; set; }

        [field: AccessedThroughProperty("Label217")]
        internal virtual Label Label217 { get; set; }

        [field: AccessedThroughProperty("Label218")]
        internal virtual Label Label218 { get; set; }

        [field: AccessedThroughProperty("Label219")]
        internal virtual Label Label219 { get; set; }

        [field: AccessedThroughProperty("Label220")]
        internal virtual Label Label220 { get; set; }

        [field: AccessedThroughProperty("Label221")]
        internal virtual Label Label221 { get; set; }

        [field: AccessedThroughProperty("Label222")]
        internal virtual Label Label222 { get; set; }

        [field: AccessedThroughProperty("Label223")]
        internal virtual Label Label223 { get; set; }

        [field: AccessedThroughProperty("Label224")]
        internal virtual Label Label224 { get; set; }

        [field: AccessedThroughProperty("Label225")]
        internal virtual Label Label225 { get; set; }

        [field: AccessedThroughProperty("Label226")]
        internal virtual Label Label226 { get; set; }

        [field: AccessedThroughProperty("Label233")]
        internal virtual Label Label233 { get; set; }

        [field: AccessedThroughProperty("Label234")]
        internal virtual Label Label234 { get; set; }

        [field: AccessedThroughProperty("Label235")]
        internal virtual Label Label235 { get; set; }

        [field: AccessedThroughProperty("Label236")]
        internal virtual Label Label236 { get; set; }

        [field: AccessedThroughProperty("Label237")]
        internal virtual Label Label237 { get; set; }

        [field: AccessedThroughProperty("Label238")]
        internal virtual Label Label238 { get; set; }

        [field: AccessedThroughProperty("Label244")]
        internal virtual Label Label244 { get; set; }

        [field: AccessedThroughProperty("Label250")]
        internal virtual Label Label250 { get; set; }

        [field: AccessedThroughProperty("Label253")]
        internal virtual Label Label253 { get; set; }

        [field: AccessedThroughProperty("Label254")]
        internal virtual Label Label254 { get; set; }

        [field: AccessedThroughProperty("Label256")]
        internal virtual Label Label256 { get; set; }

        [field: AccessedThroughProperty("Label257")]
        internal virtual Label Label257 { get; set; }

        [field: AccessedThroughProperty("Label258")]
        internal virtual Label Label258 { get; set; }

        [field: AccessedThroughProperty("Label261")]
        internal virtual Label Label261 { get; set; }

        [field: AccessedThroughProperty("Label262")]
        internal virtual Label Label262 { get; set; }

        [field: AccessedThroughProperty("Label263")]
        internal virtual Label Label263 { get; set; }

        [field: AccessedThroughProperty("Label264")]
        internal virtual Label Label264 { get; set; }

        [field: AccessedThroughProperty("Label265")]
        internal virtual Label Label265 { get; set; }

        [field: AccessedThroughProperty("Label266")]
        internal virtual Label Label266 { get; set; }

        [field: AccessedThroughProperty("Label267")]
        internal virtual Label Label267 { get; set; }

        [field: AccessedThroughProperty("Label268")]
        internal virtual Label Label268 { get; set; }

        [field: AccessedThroughProperty("Label269")]
        internal virtual Label Label269 { get; set; }

        [field: AccessedThroughProperty("Label270")]
        internal virtual Label Label270 { get; set; }

        [field: AccessedThroughProperty("Label271")]
        internal virtual Label Label271 { get; set; }

        [field: AccessedThroughProperty("Label272")]
        internal virtual Label Label272 { get; set; }

        [field: AccessedThroughProperty("Label273")]
        internal virtual Label Label273 { get; set; }

        [field: AccessedThroughProperty("Label274")]
        internal virtual Label Label274 { get; set; }

        [field: AccessedThroughProperty("Label275")]
        internal virtual Label Label275 { get; set; }

        [field: AccessedThroughProperty("Label276")]
        internal virtual Label Label276 { get; set; }

        [field: AccessedThroughProperty("Label277")]
        internal virtual Label Label277 { get; set; }

        [field: AccessedThroughProperty("Label278")]
        internal virtual Label Label278 { get; set; }

        [field: AccessedThroughProperty("Label279")]
        internal virtual Label Label279 { get; set; }

        [field: AccessedThroughProperty("Label280")]
        internal virtual Label Label280 { get; set; }

        [field: AccessedThroughProperty("Label281")]
        internal virtual Label Label281 { get; set; }

        [field: AccessedThroughProperty("Label282")]
        internal virtual Label Label282 { get; set; }

        [field: AccessedThroughProperty("Label283")]
        internal virtual Label Label283 { get; set; }

        [field: AccessedThroughProperty("Label284")]
        internal virtual Label Label284 { get; set; }

        [field: AccessedThroughProperty("Label286")]
        internal virtual Label Label286 { get; set; }

        [field: AccessedThroughProperty("Label316")]
        internal virtual Label Label316 { get; set; }

        [field: AccessedThroughProperty("Label317")]
        internal virtual Label Label317 { get; set; }

        [field: AccessedThroughProperty("Label344")]
        internal virtual Label Label344 { get; set; }

        [field: AccessedThroughProperty("Label345")]
        internal virtual Label Label345 { get; set; }

        [field: AccessedThroughProperty("Label346")]
        internal virtual Label Label346 { get; set; }

        [field: AccessedThroughProperty("Label351")]
        internal virtual Label Label351 { get; set; }

        [field: AccessedThroughProperty("Label352")]
        internal virtual Label Label352 { get; set; }

        [field: AccessedThroughProperty("Label380")]
        internal virtual Label Label380 { get; set; }

        [field: AccessedThroughProperty("Label381")]
        internal virtual Label Label381 { get; set; }

        [field: AccessedThroughProperty("Label382")]
        internal virtual Label Label382 { get; set; }

        [field: AccessedThroughProperty("Label383")]
        internal virtual Label Label383 { get; set; }

        [field: AccessedThroughProperty("Label384")]
        internal virtual Label Label384 { get; set; }

        [field: AccessedThroughProperty("Label385")]
        internal virtual Label Label385 { get; set; }

        [field: AccessedThroughProperty("Label386")]
        internal virtual Label Label386 { get; set; }

        [field: AccessedThroughProperty("Label387")]
        internal virtual Label Label387 { get; set; }

        [field: AccessedThroughProperty("Label388")]
        internal virtual Label Label388 { get; set; }

        [field: AccessedThroughProperty("Label389")]
        internal virtual Label Label389 { get; set; }

        [field: AccessedThroughProperty("Label390")]
        internal virtual Label Label390 { get; set; }

        [field: AccessedThroughProperty("Label391")]
        internal virtual Label Label391 { get; set; }

        [field: AccessedThroughProperty("Label392")]
        internal virtual Label Label392 { get; set; }

        [field: AccessedThroughProperty("Label393")]
        internal virtual Label Label393 { get; set; }

        [field: AccessedThroughProperty("Label394")]
        internal virtual Label Label394 { get; set; }

        [field: AccessedThroughProperty("Label395")]
        internal virtual Label Label395 { get; set; }

        [field: AccessedThroughProperty("Label396")]
        internal virtual Label Label396 { get; set; }

        [field: AccessedThroughProperty("Label397")]
        internal virtual Label Label397 { get; set; }

        [field: AccessedThroughProperty("Label398")]
        internal virtual Label Label398 { get; set; }

        [field: AccessedThroughProperty("Label399")]
        internal virtual Label Label399 { get; set; }

        [field: AccessedThroughProperty("Label400")]
        internal virtual Label Label400 { get; set; }

        [field: AccessedThroughProperty("Label401")]
        internal virtual Label Label401 { get; set; }

        [field: AccessedThroughProperty("Label402")]
        internal virtual Label Label402 { get; set; }

        [field: AccessedThroughProperty("Label403")]
        internal virtual Label Label403 { get; set; }

        [field: AccessedThroughProperty("Label404")]
        internal virtual Label Label404 { get; set; }

        [field: AccessedThroughProperty("Label405")]
        internal virtual Label Label405 { get; set; }

        [field: AccessedThroughProperty("Label406")]
        internal virtual Label Label406 { get; set; }

        [field: AccessedThroughProperty("Label407")]
        internal virtual Label Label407 { get; set; }

        [field: AccessedThroughProperty("Label408")]
        internal virtual Label Label408 { get; set; }

        [field: AccessedThroughProperty("Label409")]
        internal virtual Label Label409 { get; set; }

        [field: AccessedThroughProperty("Label410")]
        internal virtual Label Label410 { get; set; }

        [field: AccessedThroughProperty("Label416")]
        internal virtual Label Label416 { get; set; }

        [field: AccessedThroughProperty("Label417")]
        internal virtual Label Label417 { get; set; }

        [field: AccessedThroughProperty("Label418")]
        internal virtual Label Label418 { get; set; }

        [field: AccessedThroughProperty("Label419")]
        internal virtual Label Label419 { get; set; }

        [field: AccessedThroughProperty("Label420")]
        internal virtual Label Label420 { get; set; }

        [field: AccessedThroughProperty("Label421")]
        internal virtual Label Label421 { get; set; }

        [field: AccessedThroughProperty("Label422")]
        internal virtual Label Label422 { get; set; }

        [field: AccessedThroughProperty("Label423")]
        internal virtual Label Label423 { get; set; }

        [field: AccessedThroughProperty("Label424")]
        internal virtual Label Label424 { get; set; }

        [field: AccessedThroughProperty("Label425")]
        internal virtual Label Label425 { get; set; }

        [field: AccessedThroughProperty("Label426")]
        internal virtual Label Label426 { get; set; }

        [field: AccessedThroughProperty("Label427")]
        internal virtual Label Label427 { get; set; }

        [field: AccessedThroughProperty("Label428")]
        internal virtual Label Label428 { get; set; }

        [field: AccessedThroughProperty("Label429")]
        internal virtual Label Label429 { get; set; }

        [field: AccessedThroughProperty("Label430")]
        internal virtual Label Label430 { get; set; }

        [field: AccessedThroughProperty("Label431")]
        internal virtual Label Label431 { get; set; }

        [field: AccessedThroughProperty("Label432")]
        internal virtual Label Label432 { get; set; }

        [field: AccessedThroughProperty("Label433")]
        internal virtual Label Label433 { get; set; }

        [field: AccessedThroughProperty("Label434")]
        internal virtual Label Label434 { get; set; }

        [field: AccessedThroughProperty("Label435")]
        internal virtual Label Label435 { get; set; }

        [field: AccessedThroughProperty("Label436")]
        internal virtual Label Label436 { get; set; }

        [field: AccessedThroughProperty("Label437")]
        internal virtual Label Label437 { get; set; }

        [field: AccessedThroughProperty("Label438")]
        internal virtual Label Label438 { get; set; }

        [field: AccessedThroughProperty("Label439")]
        internal virtual Label Label439 { get; set; }

        [field: AccessedThroughProperty("Label440")]
        internal virtual Label Label440 { get; set; }

        [field: AccessedThroughProperty("Label441")]
        internal virtual Label Label441 { get; set; }

        [field: AccessedThroughProperty("Label442")]
        internal virtual Label Label442 { get; set; }

        [field: AccessedThroughProperty("Label443")]
        internal virtual Label Label443 { get; set; }

        [field: AccessedThroughProperty("Label444")]
        internal virtual Label Label444 { get; set; }

        [field: AccessedThroughProperty("Label445")]
        internal virtual Label Label445 { get; set; }

        [field: AccessedThroughProperty("Label452")]
        internal virtual Label Label452 { get; set; }

        [field: AccessedThroughProperty("Label453")]
        internal virtual Label Label453 { get; set; }

        [field: AccessedThroughProperty("Label454")]
        internal virtual Label Label454 { get; set; }

        [field: AccessedThroughProperty("Label455")]
        internal virtual Label Label455 { get; set; }

        [field: AccessedThroughProperty("Label456")]
        internal virtual Label Label456 { get; set; }

        [field: AccessedThroughProperty("Label457")]
        internal virtual Label Label457 { get; set; }

        [field: AccessedThroughProperty("Label458")]
        internal virtual Label Label458 { get; set; }

        [field: AccessedThroughProperty("Label459")]
        internal virtual Label Label459 { get; set; }

        [field: AccessedThroughProperty("Label460")]
        internal virtual Label Label460 { get; set; }

        [field: AccessedThroughProperty("Label461")]
        internal virtual Label Label461 { get; set; }

        [field: AccessedThroughProperty("Label462")]
        internal virtual Label Label462 { get; set; }

        [field: AccessedThroughProperty("Label463")]
        internal virtual Label Label463 { get; set; }

        [field: AccessedThroughProperty("Label464")]
        internal virtual Label Label464 { get; set; }

        [field: AccessedThroughProperty("Label465")]
        internal virtual Label Label465 { get; set; }

        [field: AccessedThroughProperty("Label466")]
        internal virtual Label Label466 { get; set; }

        [field: AccessedThroughProperty("Label467")]
        internal virtual Label Label467 { get; set; }

        [field: AccessedThroughProperty("Label468")]
        internal virtual Label Label468 { get; set; }

        [field: AccessedThroughProperty("Label469")]
        internal virtual Label Label469 { get; set; }

        [field: AccessedThroughProperty("Label470")]
        internal virtual Label Label470 { get; set; }

        [field: AccessedThroughProperty("Label496")]
        internal virtual Label Label496 { get; set; }

        [field: AccessedThroughProperty("Label499")]
        internal virtual Label Label499 { get; set; }

        [field: AccessedThroughProperty("Label501")]
        internal virtual Label Label501 { get; set; }

        [field: AccessedThroughProperty("Label503")]
        internal virtual Label Label503 { get; set; }

        [field: AccessedThroughProperty("Label504")]
        internal virtual Label Label504 { get; set; }

        [field: AccessedThroughProperty("Label509")]
        internal virtual Label Label509 { get; set; }

        [field: AccessedThroughProperty("Label510")]
        internal virtual Label Label510 { get; set; }

        [field: AccessedThroughProperty("Label511")]
        internal virtual Label Label511 { get; set; }

        [field: AccessedThroughProperty("Label512")]
        internal virtual Label Label512 { get; set; }

        [field: AccessedThroughProperty("Label519")]
        internal virtual Label Label519 { get; set; }

        [field: AccessedThroughProperty("Label525")]
        internal virtual Label Label525 { get; set; }

        [field: AccessedThroughProperty("Label527")]
        internal virtual Label Label527 { get; set; }

        [field: AccessedThroughProperty("LinkLabel1")]
        internal virtual LinkLabel LinkLabel1 { get; set; }

        [field: AccessedThroughProperty("LinkLabel2")]
        internal virtual LinkLabel LinkLabel2 { get; set; }

        [field: AccessedThroughProperty("Panel1")]
        internal virtual Panel Panel1 { get; set; }

        [field: AccessedThroughProperty("Panel3")]
        internal virtual Panel Panel3 { get; set; }

        [field: AccessedThroughProperty("Panel4")]
        internal virtual Panel Panel4 { get; set; }

        [field: AccessedThroughProperty("Panel5")]
        internal virtual Panel Panel5 { get; set; }

        [field: AccessedThroughProperty("Panel7")]
        internal virtual Panel Panel7 { get; set; }

        [field: AccessedThroughProperty("Panel38")]
        internal virtual Panel Panel38 { get; set; }

        [field: AccessedThroughProperty("Panel39")]
        internal virtual Panel Panel39 { get; set; }

        [field: AccessedThroughProperty("Panel40")]
        internal virtual Panel Panel40 { get; set; }

        [field: AccessedThroughProperty("Panel42")]
        internal virtual Panel Panel42 { get; set; }

        [field: AccessedThroughProperty("Panel43")]
        internal virtual Panel Panel43 { get; set; }

        [field: AccessedThroughProperty("Panel44")]
        internal virtual Panel Panel44 { get; set; }

        [field: AccessedThroughProperty("PictureBox1")]
        internal virtual PictureBox PictureBox1 { get; set; }

        [field: AccessedThroughProperty("PictureBox2")]
        internal virtual PictureBox PictureBox2 { get; set; }

        [field: AccessedThroughProperty("PictureBox5")]
        internal virtual PictureBox PictureBox5 { get; set; }

        [field: AccessedThroughProperty("PictureBox6")]
        internal virtual PictureBox PictureBox6 { get; set; }

        [field: AccessedThroughProperty("PictureBox7")]
        internal virtual PictureBox PictureBox7 { get; set; }

        [field: AccessedThroughProperty("PictureBox8")]
        internal virtual PictureBox PictureBox8 { get; set; }

        [field: AccessedThroughProperty("PictureBox9")]
        internal virtual PictureBox PictureBox9 { get; set; }

        [field: AccessedThroughProperty("PictureBox10")]
        internal virtual PictureBox PictureBox10 { get; set; }

        [field: AccessedThroughProperty("PictureBox15")]
        internal virtual PictureBox PictureBox15 { get; set; }

        [field: AccessedThroughProperty("PictureBox16")]
        internal virtual PictureBox PictureBox16 { get; set; }

        [field: AccessedThroughProperty("PictureBox23")]
        internal virtual PictureBox PictureBox23 { get; set; }

        [field: AccessedThroughProperty("PictureBox26")]
        internal virtual PictureBox PictureBox26 { get; set; }

        [field: AccessedThroughProperty("PictureBox27")]
        internal virtual PictureBox PictureBox27 { get; set; }

        [field: AccessedThroughProperty("PictureBox28")]
        internal virtual PictureBox PictureBox28 { get; set; }

        [field: AccessedThroughProperty("PictureBox29")]
        internal virtual PictureBox PictureBox29 { get; set; }

        [field: AccessedThroughProperty("PictureBox30")]
        internal virtual PictureBox PictureBox30 { get; set; }

        [field: AccessedThroughProperty("PictureBox33")]
        internal virtual PictureBox PictureBox33 { get; set; }

        [field: AccessedThroughProperty("PictureBox36")]
        internal virtual PictureBox PictureBox36 { get; set; }

        [field: AccessedThroughProperty("PictureBox38")]
        internal virtual PictureBox PictureBox38 { get; set; }

        [field: AccessedThroughProperty("PictureBox39")]
        internal virtual PictureBox PictureBox39 { get; set; }

        [field: AccessedThroughProperty("PictureBox47")]
        internal virtual PictureBox PictureBox47 { get; set; }

        [field: AccessedThroughProperty("PictureBox48")]
        internal virtual PictureBox PictureBox48 { get; set; }

        [field: AccessedThroughProperty("PictureBox49")]
        internal virtual PictureBox PictureBox49 { get; set; }

        [field: AccessedThroughProperty("PictureBox50")]
        internal virtual PictureBox PictureBox50 { get; set; }

        [field: AccessedThroughProperty("PictureBox51")]
        internal virtual PictureBox PictureBox51 { get; set; }

        [field: AccessedThroughProperty("PictureBox52")]
        internal virtual PictureBox PictureBox52 { get; set; }

        [field: AccessedThroughProperty("PictureBox53")]
        internal virtual PictureBox PictureBox53 { get; set; }

        [field: AccessedThroughProperty("PictureBox54")]
        internal virtual PictureBox PictureBox54 { get; set; }

        [field: AccessedThroughProperty("PictureBox55")]
        internal virtual PictureBox PictureBox55 { get; set; }

        [field: AccessedThroughProperty("PictureBox56")]
        internal virtual PictureBox PictureBox56 { get; set; }

        [field: AccessedThroughProperty("PictureBox57")]
        internal virtual PictureBox PictureBox57 { get; set; }

        [field: AccessedThroughProperty("PictureBox58")]
        internal virtual PictureBox PictureBox58 { get; set; }

        [field: AccessedThroughProperty("PictureBox59")]
        internal virtual PictureBox PictureBox59 { get; set; }

        [field: AccessedThroughProperty("PictureBox60")]
        internal virtual PictureBox PictureBox60 { get; set; }

        [field: AccessedThroughProperty("PictureBox61")]
        internal virtual PictureBox PictureBox61 { get; set; }

        [field: AccessedThroughProperty("PictureBox62")]
        internal virtual PictureBox PictureBox62 { get; set; }

        [field: AccessedThroughProperty("PictureBox64")]
        internal virtual PictureBox PictureBox64 { get; set; }

        [field: AccessedThroughProperty("PictureBox65")]
        internal virtual PictureBox PictureBox65 { get; set; }

        [field: AccessedThroughProperty("PictureBox68")]
        internal virtual PictureBox PictureBox68 { get; set; }

        [field: AccessedThroughProperty("PictureBox69")]
        internal virtual PictureBox PictureBox69 { get; set; }

        [field: AccessedThroughProperty("PictureBox71")]
        internal virtual PictureBox PictureBox71 { get; set; }

        [field: AccessedThroughProperty("PictureBox72")]
        internal virtual PictureBox PictureBox72 { get; set; }

        [field: AccessedThroughProperty("PictureBox74")]
        internal virtual PictureBox PictureBox74 { get; set; }

        [field: AccessedThroughProperty("PictureBox75")]
        internal virtual PictureBox PictureBox75 { get; set; }

        [field: AccessedThroughProperty("PictureBox77")]
        internal virtual PictureBox PictureBox77 { get; set; }

        [field: AccessedThroughProperty("PictureBox78")]
        internal virtual PictureBox PictureBox78 { get; set; }

        [field: AccessedThroughProperty("PictureBox80")]
        internal virtual PictureBox PictureBox80 { get; set; }

        [field: AccessedThroughProperty("PictureBox81")]
        internal virtual PictureBox PictureBox81 { get; set; }

        [field: AccessedThroughProperty("PictureBox83")]
        internal virtual PictureBox PictureBox83 { get; set; }

        [field: AccessedThroughProperty("PictureBox84")]
        internal virtual PictureBox PictureBox84 { get; set; }

        [field: AccessedThroughProperty("PictureBox85")]
        internal virtual PictureBox PictureBox85 { get; set; }

        [field: AccessedThroughProperty("PictureBox86")]
        internal virtual PictureBox PictureBox86 { get; set; }

        [field: AccessedThroughProperty("PictureBox89")]
        internal virtual PictureBox PictureBox89 { get; set; }

        [field: AccessedThroughProperty("PictureBox90")]
        internal virtual PictureBox PictureBox90 { get; set; }

        [field: AccessedThroughProperty("PictureBox92")]
        internal virtual PictureBox PictureBox92 { get; set; }

        [field: AccessedThroughProperty("PictureBox93")]
        internal virtual PictureBox PictureBox93 { get; set; }

        [field: AccessedThroughProperty("PictureBox107")]
        internal virtual PictureBox PictureBox107 { get; set; }

        [field: AccessedThroughProperty("PictureBox108")]
        internal virtual PictureBox PictureBox108 { get; set; }

        [field: AccessedThroughProperty("PictureBox109")]
        internal virtual PictureBox PictureBox109 { get; set; }

        [field: AccessedThroughProperty("PictureBox110")]
        internal virtual PictureBox PictureBox110 { get; set; }

        [field: AccessedThroughProperty("PictureBox111")]
        internal virtual PictureBox PictureBox111 { get; set; }

        [field: AccessedThroughProperty("PictureBox112")]
        internal virtual PictureBox PictureBox112 { get; set; }

        [field: AccessedThroughProperty("PictureBox113")]
        internal virtual PictureBox PictureBox113 { get; set; }

        [field: AccessedThroughProperty("PictureBox114")]
        internal virtual PictureBox PictureBox114 { get; set; }

        [field: AccessedThroughProperty("PictureBox115")]
        internal virtual PictureBox PictureBox115 { get; set; }

        [field: AccessedThroughProperty("PictureBox116")]
        internal virtual PictureBox PictureBox116 { get; set; }

        [field: AccessedThroughProperty("PictureBox117")]
        internal virtual PictureBox PictureBox117 { get; set; }

        [field: AccessedThroughProperty("PictureBox118")]
        internal virtual PictureBox PictureBox118 { get; set; }

        [field: AccessedThroughProperty("PictureBox119")]
        internal virtual PictureBox PictureBox119 { get; set; }

        [field: AccessedThroughProperty("PictureBox120")]
        internal virtual PictureBox PictureBox120 { get; set; }

        [field: AccessedThroughProperty("PictureBox121")]
        internal virtual PictureBox PictureBox121 { get; set; }

        [field: AccessedThroughProperty("PictureBox122")]
        internal virtual PictureBox PictureBox122 { get; set; }

        [field: AccessedThroughProperty("PictureBox123")]
        internal virtual PictureBox PictureBox123 { get; set; }

        [field: AccessedThroughProperty("PictureBox124")]
        internal virtual PictureBox PictureBox124 { get; set; }

        [field: AccessedThroughProperty("PictureBox125")]
        internal virtual PictureBox PictureBox125 { get; set; }

        [field: AccessedThroughProperty("PictureBox126")]
        internal virtual PictureBox PictureBox126 { get; set; }

        [field: AccessedThroughProperty("PictureBox127")]
        internal virtual PictureBox PictureBox127 { get; set; }

        [field: AccessedThroughProperty("PictureBox128")]
        internal virtual PictureBox PictureBox128 { get; set; }

        [field: AccessedThroughProperty("PictureBox129")]
        internal virtual PictureBox PictureBox129 { get; set; }

        [field: AccessedThroughProperty("ProgressBar2")]
        internal virtual ProgressBar ProgressBar2 { get; set; }

        [field: AccessedThroughProperty("ProgressBar3")]
        internal virtual ProgressBar ProgressBar3 { get; set; }

        [field: AccessedThroughProperty("ProgressBar4")]
        internal virtual ProgressBar ProgressBar4 { get; set; }

        [field: AccessedThroughProperty("ProgressBar5")]
        internal virtual ProgressBar ProgressBar5 { get; set; }

        [field: AccessedThroughProperty("ProgressBar6")]
        internal virtual ProgressBar ProgressBar6 { get; set; }

        [field: AccessedThroughProperty("ProgressBar7")]
        internal virtual ProgressBar ProgressBar7 { get; set; }

        [field: AccessedThroughProperty("ProgressBar8")]
        internal virtual ProgressBar ProgressBar8 { get; set; }

        [field: AccessedThroughProperty("ProgressBar9")]
        internal virtual ProgressBar ProgressBar9 { get; set; }

        [field: AccessedThroughProperty("ProgressBar10")]
        internal virtual ProgressBar ProgressBar10 { get; set; }

        [field: AccessedThroughProperty("ProgressBar11")]
        internal virtual ProgressBar ProgressBar11 { get; set; }

        [field: AccessedThroughProperty("ProgressBar12")]
        internal virtual ProgressBar ProgressBar12 { get; set; }

        [field: AccessedThroughProperty("ProgressBar13")]
        internal virtual ProgressBar ProgressBar13 { get; set; }

        [field: AccessedThroughProperty("ProgressBar14")]
        internal virtual ProgressBar ProgressBar14 { get; set; }

        [field: AccessedThroughProperty("ProgressBar15")]
        internal virtual ProgressBar ProgressBar15 { get; set; }

        [field: AccessedThroughProperty("ProgressBar16")]
        internal virtual ProgressBar ProgressBar16 { get; set; }

        [field: AccessedThroughProperty("ProgressBar17")]
        internal virtual ProgressBar ProgressBar17 { get; set; }

        [field: AccessedThroughProperty("ProgressBar18")]
        internal virtual ProgressBar ProgressBar18 { get; set; }

        [field: AccessedThroughProperty("ProgressBar19")]
        internal virtual ProgressBar ProgressBar19 { get; set; }

        [field: AccessedThroughProperty("ProgressBar20")]
        internal virtual ProgressBar ProgressBar20 { get; set; }

        [field: AccessedThroughProperty("ProgressBar21")]
        internal virtual ProgressBar ProgressBar21 { get; set; }

        [field: AccessedThroughProperty("ProgressBar22")]
        internal virtual ProgressBar ProgressBar22 { get; set; }

        [field: AccessedThroughProperty("ProgressBar23")]
        internal virtual ProgressBar ProgressBar23 { get; set; }

        [field: AccessedThroughProperty("ProgressBar25")]
        internal virtual ProgressBar ProgressBar25 { get; set; }

        [field: AccessedThroughProperty("ProgressBar26")]
        internal virtual ProgressBar ProgressBar26 { get; set; }

        [field: AccessedThroughProperty("ProgressBar28")]
        internal virtual ProgressBar ProgressBar28 { get; set; }

        [field: AccessedThroughProperty("ProgressBar51")]
        internal virtual ProgressBar ProgressBar51 { get; set; }

        [field: AccessedThroughProperty("ProgressBar54")]
        internal virtual ProgressBar ProgressBar54 { get; set; }

        [field: AccessedThroughProperty("ProgressBar55")]
        internal virtual ProgressBar ProgressBar55 { get; set; }

        [field: AccessedThroughProperty("ProgressBar56")]
        internal virtual ProgressBar ProgressBar56 { get; set; }

        [field: AccessedThroughProperty("ProgressBar57")]
        internal virtual ProgressBar ProgressBar57 { get; set; }

        [field: AccessedThroughProperty("ProgressBar58")]
        internal virtual ProgressBar ProgressBar58 { get; set; }

        [field: AccessedThroughProperty("RadioButton1")]
        internal virtual RadioButton RadioButton1 { get; set; }

        [field: AccessedThroughProperty("RadioButton2")]
        internal virtual RadioButton RadioButton2 { get; set; }

        [field: AccessedThroughProperty("TextBox4")]
        internal virtual TextBox TextBox4 { get; set; }

        [field: AccessedThroughProperty("TextBox27")]
        internal virtual TextBox TextBox27 { get; set; }

        [field: AccessedThroughProperty("Timer1")]
        internal virtual Timer Timer1 { get; set; }

        [field: AccessedThroughProperty("Timer3")]
        internal virtual Timer Timer3 { get; set; }

        [field: AccessedThroughProperty("Timer4")]
        internal virtual Timer Timer4 { get; set; }

        [field: AccessedThroughProperty("Timer5")]
        internal virtual Timer Timer5 { get; set; }

        [field: AccessedThroughProperty("Timer10")]
        internal virtual Timer Timer10 { get; set; }

        [field: AccessedThroughProperty("Timer11")]
        internal virtual Timer Timer11 { get; set; }

        [field: AccessedThroughProperty("Timer12")]
        internal virtual Timer Timer12 { get; set; }

        [field: AccessedThroughProperty("Timer31")]
        internal virtual Timer Timer31 { get; set; }

        [field: AccessedThroughProperty("Timer32")]
        internal virtual Timer Timer32 { get; set; }

        [field: AccessedThroughProperty("Timer33")]
        internal virtual Timer Timer33 { get; set; }

        [field: AccessedThroughProperty("Timer34")]
        internal virtual Timer Timer34 { get; set; }

        [field: AccessedThroughProperty("Timer35")]
        internal virtual Timer Timer35 { get; set; }

        [field: AccessedThroughProperty("Timer36")]
        internal virtual Timer Timer36 { get; set; }

        [field: AccessedThroughProperty("Timer37")]
        internal virtual Timer Timer37 { get; set; }

        [field: AccessedThroughProperty("Timer38")]
        internal virtual Timer Timer38 { get; set; }

        [field: AccessedThroughProperty("Timer39")]
        internal virtual Timer Timer39 { get; set; }

        [field: AccessedThroughProperty("Timer40")]
        internal virtual Timer Timer40 { get; set; }

        [field: AccessedThroughProperty("Timer41")]
        internal virtual Timer Timer41 { get; set; }

        [field: AccessedThroughProperty("Timer42")]
        internal virtual Timer Timer42 { get; set; }

        [field: AccessedThroughProperty("Timer43")]
        internal virtual Timer Timer43 { get; set; }

        [field: AccessedThroughProperty("Timer45")]
        internal virtual Timer Timer45 { get; set; }

        [field: AccessedThroughProperty("Timer46")]
        internal virtual Timer Timer46 { get; set; }

        [field: AccessedThroughProperty("Timer47")]
        internal virtual Timer Timer47 { get; set; }

        [field: AccessedThroughProperty("Timer49")]
        internal virtual Timer Timer49 { get; set; }

        [field: AccessedThroughProperty("Timer50")]
        internal virtual Timer Timer50 { get; set; }

        [field: AccessedThroughProperty("Timer51")]
        internal virtual Timer Timer51 { get; set; }

        [field: AccessedThroughProperty("Timer52")]
        internal virtual Timer Timer52 { get; set; }

        [field: AccessedThroughProperty("Timer56")]
        internal virtual Timer Timer56 { get; set; }

        [field: AccessedThroughProperty("Timer57")]
        internal virtual Timer Timer57 { get; set; }

        [field: AccessedThroughProperty("Timer58")]
        internal virtual Timer Timer58 { get; set; }

        [field: AccessedThroughProperty("Timer60")]
        internal virtual Timer Timer60 { get; set; }

        private WebClient downloading;

        private IntPtr timerID;

        private int downloadSpeed;

        private int maximumSpeed;

        private int averageSpeed;

        private int loopCount;

        private int byteCount;

        private long downloadSize;
    }
}
