/*
 * Hosts sixteen auto exercise event editors, eight on each of two scrolling tab pages, and exposes
 * each editor's lists and values as numbered properties of IAutoExercizeView. The constructor
 * builds the controls, passes the form to a new AutoExercizeController as its view, runs the
 * controller's Initialize, and then enables or disables all sixteen editors together based on
 * IsBatteryMonitoringEnabled. Every numbered property forwards directly to the ucAutoExercize
 * instance with the same number, so the form keeps no copy of any event value and reads return
 * whatever the control returns. When focus leaves the form or its tab control, SaveData is raised
 * with the form as sender.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;

using ATS.Controller;
using ATS.UI;
using ATS.UI.UserControls;
using ATS.View;


namespace ATS.UI
{
    public partial class AutoExercize : Form, IAutoExercizeView
    {
        /// <summary>
        /// Created once in the constructor with this form as its view, and kept for the form's
        /// lifetime; nothing else in the form reassigns it.
        /// </summary>
        private AutoExercizeController controller;
        /// <summary>
        /// Backing store for IsBatteryMonitoringEnabled. As an int field it starts at 0, so it
        /// stays 0 unless something assigns the property, and the constructor compares it with 1
        /// after the controller has initialized.
        /// </summary>
        private int isBatteryMonitoringEnabled;

        /// <summary>
        /// Raised from AutoExercize_Leave with this form as sender and EventArgs.Empty. It is
        /// invoked directly, so a handler must be attached before focus first leaves the form or
        /// its tab control.
        /// </summary>
        public event EventHandler<EventArgs> SaveData;

        /// <summary>
        /// The order of steps matters. The controls must exist before the controller touches the
        /// view, and the battery check must come after Initialize. That way any value assigned to
        /// IsBatteryMonitoringEnabled during Initialize decides whether the sixteen editors are
        /// enabled.
        /// </summary>
        public AutoExercize()
        {
            // Creates all sixteen ucAutoExercize controls, each given this form in its
            // constructor, and sets their starting values. Every forwarding property below
            // dereferences one of these fields, so calling any of them before this line would fail
            // on a null control.
            InitializeComponent();
            // The controller receives the form as IAutoExercizeView, so it can fill lists and read
            // or write event values only through the forwarding properties defined below.
            this.controller = new AutoExercizeController(this);
            // Runs before the battery check. Whatever Initialize assigns through the view's
            // properties lands on controls that already exist, including any assignment to
            // IsBatteryMonitoringEnabled.
            this.controller.Initialize();

            // Defaults to enabled, so any value of the flag other than 1 keeps every editor
            // usable.
            bool enableEvent=true;
            // Only an exact 1 disables the editors. For example, 0 (the field's default), 2 or -1
            // all leave enableEvent true, and all sixteen controls receive true below.
            if (IsBatteryMonitoringEnabled == 1)
            {
                enableEvent = false;
            }

            // Events 1 to 8 live on the first tab page, tpAutoExercize. The same enableEvent value
            // goes to each, so the editors are never partly enabled by this constructor.
            this.ucAutoExercizeEvent1.EnableAutoExercise = enableEvent;
            this.ucAutoExercizeEvent2.EnableAutoExercise = enableEvent;
            this.ucAutoExercizeEvent3.EnableAutoExercise = enableEvent;
            this.ucAutoExercizeEvent4.EnableAutoExercise = enableEvent;
            this.ucAutoExercizeEvent5.EnableAutoExercise = enableEvent;
            this.ucAutoExercizeEvent6.EnableAutoExercise = enableEvent;
            this.ucAutoExercizeEvent7.EnableAutoExercise = enableEvent;
            this.ucAutoExercizeEvent8.EnableAutoExercise = enableEvent;

            // Events 9 to 16 live on the second tab page, tabPage1, and receive the same flag as
            // the first eight.
            this.ucAutoExercizeEvent9.EnableAutoExercise = enableEvent;
            this.ucAutoExercizeEvent10.EnableAutoExercise = enableEvent;
            this.ucAutoExercizeEvent11.EnableAutoExercise = enableEvent;
            this.ucAutoExercizeEvent12.EnableAutoExercise = enableEvent;
            this.ucAutoExercizeEvent13.EnableAutoExercise = enableEvent;
            this.ucAutoExercizeEvent14.EnableAutoExercise = enableEvent;
            this.ucAutoExercizeEvent15.EnableAutoExercise = enableEvent;
            // This is the last control the constructor updates. Later changes to
            // IsBatteryMonitoringEnabled do not reach EnableAutoExercise, because the flag is read
            // only here.
            this.ucAutoExercizeEvent16.EnableAutoExercise = enableEvent;
        }

        #region SetComboBoxItems
        /// <summary>
        /// The SetComboBoxItems region holds write-only properties. The view can receive each
        /// editor's item lists but cannot hand them back. Each property passes its list to the
        /// control with the same number, so Event1 goes to ucAutoExercizeEvent1, and so on up to
        /// 16.
        /// </summary>
        public List<string> SetAutoExercizeEvent1
        {
            // The list object is handed to the control as is. What the control does with it, and
            // whether it keeps the reference, is decided inside ucAutoExercize.
            set { this.ucAutoExercizeEvent1.SetAutoExercize = value; }
        }

        public List<string> SetAutoExercizeEvent2
        {
            set { this.ucAutoExercizeEvent2.SetAutoExercize = value; }
        }

        public List<string> SetAutoExercizeEvent3
        {
            set { this.ucAutoExercizeEvent3.SetAutoExercize = value; }
        }

        public List<string> SetAutoExercizeEvent4
        {
            set { this.ucAutoExercizeEvent4.SetAutoExercize = value; }
        }

        public List<string> SetAutoExercizeEvent5
        {
            set { this.ucAutoExercizeEvent5.SetAutoExercize = value; }
        }

        public List<string> SetAutoExercizeEvent6
        {
            set { this.ucAutoExercizeEvent6.SetAutoExercize = value; }
        }

        public List<string> SetAutoExercizeEvent7
        {
            set { this.ucAutoExercizeEvent7.SetAutoExercize = value; }
        }

        public List<string> SetAutoExercizeEvent8
        {
            set { this.ucAutoExercizeEvent8.SetAutoExercize = value; }
        }

        /// <summary>
        /// The first list setter for the second tab page. Numbering continues from the first page,
        /// so event 9 is the top control of tabPage1, at the same position that event 1 holds on
        /// tpAutoExercize.
        /// </summary>
        public List<string> SetAutoExercizeEvent9
        {
            set { this.ucAutoExercizeEvent9.SetAutoExercize = value; }
        }

        public List<string> SetAutoExercizeEvent10
        {
            set { this.ucAutoExercizeEvent10.SetAutoExercize = value; }
        }

        public List<string> SetAutoExercizeEvent11
        {
            set { this.ucAutoExercizeEvent11.SetAutoExercize = value; }
        }

        public List<string> SetAutoExercizeEvent12
        {
            set { this.ucAutoExercizeEvent12.SetAutoExercize = value; }
        }

        public List<string> SetAutoExercizeEvent13
        {
            set { this.ucAutoExercizeEvent13.SetAutoExercize = value; }
        }

        public List<string> SetAutoExercizeEvent14
        {
            set { this.ucAutoExercizeEvent14.SetAutoExercize = value; }
        }

        public List<string> SetAutoExercizeEvent15
        {
            set { this.ucAutoExercizeEvent15.SetAutoExercize = value; }
        }

        /// <summary>
        /// The last auto exercise list setter. A seventeenth event would need a new control in
        /// InitializeComponent plus a matching property in every region of this class.
        /// </summary>
        public List<string> SetAutoExercizeEvent16
        {
            set { this.ucAutoExercizeEvent16.SetAutoExercize = value; }
        }



        /// <summary>
        /// Load transfer item lists, one write-only setter per event, forwarding to SetLoadTransfer
        /// on the control with the same number.
        /// </summary>
        public List<string> SetLoadTransferEvent1
        {
            set { this.ucAutoExercizeEvent1.SetLoadTransfer = value; }
        }

        public List<string> SetLoadTransferEvent2
        {
            set { this.ucAutoExercizeEvent2.SetLoadTransfer = value; }
        }

        public List<string> SetLoadTransferEvent3
        {
            set { this.ucAutoExercizeEvent3.SetLoadTransfer = value; }
        }

        public List<string> SetLoadTransferEvent4
        {
            set { this.ucAutoExercizeEvent4.SetLoadTransfer = value; }
        }

        public List<string> SetLoadTransferEvent5
        {
            set { this.ucAutoExercizeEvent5.SetLoadTransfer = value; }
        }

        public List<string> SetLoadTransferEvent6
        {
            set { this.ucAutoExercizeEvent6.SetLoadTransfer = value; }
        }

        public List<string> SetLoadTransferEvent7
        {
            set { this.ucAutoExercizeEvent7.SetLoadTransfer = value; }
        }

        public List<string> SetLoadTransferEvent8
        {
            set { this.ucAutoExercizeEvent8.SetLoadTransfer = value; }
        }

        /// <summary>
        /// Feeds the load transfer list of event 9 on the second tab. The number in each property
        /// name must match the control field it forwards to, because nothing else ties the two
        /// together.
        /// </summary>
        public List<string> SetLoadTransferEvent9
        {
            set { this.ucAutoExercizeEvent9.SetLoadTransfer = value; }
        }

        public List<string> SetLoadTransferEvent10
        {
            set { this.ucAutoExercizeEvent10.SetLoadTransfer = value; }
        }

        public List<string> SetLoadTransferEvent11
        {
            set { this.ucAutoExercizeEvent11.SetLoadTransfer = value; }
        }

        public List<string> SetLoadTransferEvent12
        {
            set { this.ucAutoExercizeEvent12.SetLoadTransfer = value; }
        }

        public List<string> SetLoadTransferEvent13
        {
            set { this.ucAutoExercizeEvent13.SetLoadTransfer = value; }
        }

        public List<string> SetLoadTransferEvent14
        {
            set { this.ucAutoExercizeEvent14.SetLoadTransfer = value; }
        }

        public List<string> SetLoadTransferEvent15
        {
            set { this.ucAutoExercizeEvent15.SetLoadTransfer = value; }
        }

        public List<string> SetLoadTransferEvent16
        {
            set { this.ucAutoExercizeEvent16.SetLoadTransfer = value; }
        }



        /// <summary>
        /// Event occurrence item lists, forwarded one per event to SetEventOccurance. The spelling
        /// matches the control's member and the view interface, so renaming it here alone would
        /// break the interface implementation.
        /// </summary>
        public List<string> SetEventOccuranceEvent1
        {
            set { this.ucAutoExercizeEvent1.SetEventOccurance = value; }
        }

        public List<string> SetEventOccuranceEvent2
        {
            set { this.ucAutoExercizeEvent2.SetEventOccurance = value; }
        }

        public List<string> SetEventOccuranceEvent3
        {
            set { this.ucAutoExercizeEvent3.SetEventOccurance = value; }
        }

        public List<string> SetEventOccuranceEvent4
        {
            set { this.ucAutoExercizeEvent4.SetEventOccurance = value; }
        }

        public List<string> SetEventOccuranceEvent5
        {
            set { this.ucAutoExercizeEvent5.SetEventOccurance = value; }
        }

        public List<string> SetEventOccuranceEvent6
        {
            set { this.ucAutoExercizeEvent6.SetEventOccurance = value; }
        }

        public List<string> SetEventOccuranceEvent7
        {
            set { this.ucAutoExercizeEvent7.SetEventOccurance = value; }
        }

        public List<string> SetEventOccuranceEvent8
        {
            set { this.ucAutoExercizeEvent8.SetEventOccurance = value; }
        }

        /// <summary>
        /// Event 9's occurrence list goes to the top editor of the second tab page.
        /// </summary>
        public List<string> SetEventOccuranceEvent9
        {
            set { this.ucAutoExercizeEvent9.SetEventOccurance = value; }
        }

        public List<string> SetEventOccuranceEvent10
        {
            set { this.ucAutoExercizeEvent10.SetEventOccurance = value; }
        }

        public List<string> SetEventOccuranceEvent11
        {
            set { this.ucAutoExercizeEvent11.SetEventOccurance = value; }
        }

        public List<string> SetEventOccuranceEvent12
        {
            set { this.ucAutoExercizeEvent12.SetEventOccurance = value; }
        }

        public List<string> SetEventOccuranceEvent13
        {
            set { this.ucAutoExercizeEvent13.SetEventOccurance = value; }
        }

        public List<string> SetEventOccuranceEvent14
        {
            set { this.ucAutoExercizeEvent14.SetEventOccurance = value; }
        }

        public List<string> SetEventOccuranceEvent15
        {
            set { this.ucAutoExercizeEvent15.SetEventOccurance = value; }
        }

        public List<string> SetEventOccuranceEvent16
        {
            set { this.ucAutoExercizeEvent16.SetEventOccurance = value; }
        }



        /// <summary>
        /// Event day item lists, forwarded one per event to each control's SetEventDay.
        /// </summary>
        public List<string> SetEventDayEvent1
        {
            set { this.ucAutoExercizeEvent1.SetEventDay = value; }
        }

        public List<string> SetEventDayEvent2
        {
            set { this.ucAutoExercizeEvent2.SetEventDay = value; }
        }

        public List<string> SetEventDayEvent3
        {
            set { this.ucAutoExercizeEvent3.SetEventDay = value; }
        }

        public List<string> SetEventDayEvent4
        {
            set { this.ucAutoExercizeEvent4.SetEventDay = value; }
        }

        public List<string> SetEventDayEvent5
        {
            set { this.ucAutoExercizeEvent5.SetEventDay = value; }
        }

        public List<string> SetEventDayEvent6
        {
            set { this.ucAutoExercizeEvent6.SetEventDay = value; }
        }

        public List<string> SetEventDayEvent7
        {
            set { this.ucAutoExercizeEvent7.SetEventDay = value; }
        }

        public List<string> SetEventDayEvent8
        {
            set { this.ucAutoExercizeEvent8.SetEventDay = value; }
        }

        /// <summary>
        /// Event 9's day list belongs to the second tab. Each page holds eight editors, so event n
        /// sits on page (n - 1) / 8 in integer division. For example, event 9 gives 8 / 8 = 1, the
        /// second page.
        /// </summary>
        public List<string> SetEventDayEvent9
        {
            set { this.ucAutoExercizeEvent9.SetEventDay = value; }
        }

        public List<string> SetEventDayEvent10
        {
            set { this.ucAutoExercizeEvent10.SetEventDay = value; }
        }

        public List<string> SetEventDayEvent11
        {
            set { this.ucAutoExercizeEvent11.SetEventDay = value; }
        }

        public List<string> SetEventDayEvent12
        {
            set { this.ucAutoExercizeEvent12.SetEventDay = value; }
        }

        public List<string> SetEventDayEvent13
        {
            set { this.ucAutoExercizeEvent13.SetEventDay = value; }
        }

        public List<string> SetEventDayEvent14
        {
            set { this.ucAutoExercizeEvent14.SetEventDay = value; }
        }

        public List<string> SetEventDayEvent15
        {
            set { this.ucAutoExercizeEvent15.SetEventDay = value; }
        }

        public List<string> SetEventDayEvent16
        {
            // The last list setter. After this, the view exposes only read-write values, in the
            // regions below.
            set { this.ucAutoExercizeEvent16.SetEventDay = value; }
        }
        #endregion


        #region GetSetSelectedItems
        /// <summary>
        /// The GetSetSelectedItems region holds read-write int properties. Each property passes its
        /// value straight through to the control, so the controller reads the live editor state and
        /// writes to it directly. InitializeComponent starts AutoExercise, EventOccurance, EventDay
        /// and LoadTransfer at -1 for every event.
        /// </summary>
        public int AutoExerciseEvent1
        {
            // No value is cached here. Reading right after a user edit returns the control's
            // current value, and reading right after construction returns the -1 set in
            // InitializeComponent, unless Initialize has assigned something since.
            get { return this.ucAutoExercizeEvent1.AutoExercise; }
            set { this.ucAutoExercizeEvent1.AutoExercise = value; }
        }
        
        public int AutoExerciseEvent2
        {
            get { return this.ucAutoExercizeEvent2.AutoExercise; }
            set { this.ucAutoExercizeEvent2.AutoExercise = value; }
        }
        
        public int AutoExerciseEvent3
        {
            get { return this.ucAutoExercizeEvent3.AutoExercise; }
            set { this.ucAutoExercizeEvent3.AutoExercise = value; }
        }
        
        public int AutoExerciseEvent4
        {
            get { return this.ucAutoExercizeEvent4.AutoExercise; }
            set { this.ucAutoExercizeEvent4.AutoExercise = value; }
        }
        
        public int AutoExerciseEvent5
        {
            get { return this.ucAutoExercizeEvent5.AutoExercise; }
            set { this.ucAutoExercizeEvent5.AutoExercise = value; }
        }
        
        public int AutoExerciseEvent6
        {
            get { return this.ucAutoExercizeEvent6.AutoExercise; }
            set { this.ucAutoExercizeEvent6.AutoExercise = value; }
        }
        
        public int AutoExerciseEvent7
        {
            get { return this.ucAutoExercizeEvent7.AutoExercise; }
            set { this.ucAutoExercizeEvent7.AutoExercise = value; }
        }
        
        public int AutoExerciseEvent8
        {
            get { return this.ucAutoExercizeEvent8.AutoExercise; }
            set { this.ucAutoExercizeEvent8.AutoExercise = value; }
        }

        /// <summary>
        /// Event 9 reads and writes the top editor on the second tab. The getter works whether or
        /// not that tab page is selected, because it goes to the control object rather than to
        /// anything on screen.
        /// </summary>
        public int AutoExerciseEvent9
        {
            get { return this.ucAutoExercizeEvent9.AutoExercise; }
            set { this.ucAutoExercizeEvent9.AutoExercise = value; }
        }

        public int AutoExerciseEvent10
        {
            get { return this.ucAutoExercizeEvent10.AutoExercise; }
            set { this.ucAutoExercizeEvent10.AutoExercise = value; }
        }

        public int AutoExerciseEvent11
        {
            get { return this.ucAutoExercizeEvent11.AutoExercise; }
            set { this.ucAutoExercizeEvent11.AutoExercise = value; }
        }

        public int AutoExerciseEvent12
        {
            get { return this.ucAutoExercizeEvent12.AutoExercise; }
            set { this.ucAutoExercizeEvent12.AutoExercise = value; }
        }

        public int AutoExerciseEvent13
        {
            get { return this.ucAutoExercizeEvent13.AutoExercise; }
            set { this.ucAutoExercizeEvent13.AutoExercise = value; }
        }

        public int AutoExerciseEvent14
        {
            get { return this.ucAutoExercizeEvent14.AutoExercise; }
            set { this.ucAutoExercizeEvent14.AutoExercise = value; }
        }

        public int AutoExerciseEvent15
        {
            get { return this.ucAutoExercizeEvent15.AutoExercise; }
            set { this.ucAutoExercizeEvent15.AutoExercise = value; }
        }

        /// <summary>
        /// The last AutoExercise accessor. Event 16 is the bottom editor of the second page, at y =
        /// 40 + 7 × 220 = 1580, the same offset as event 8 on the first page.
        /// </summary>
        public int AutoExerciseEvent16
        {
            get { return this.ucAutoExercizeEvent16.AutoExercise; }
            set { this.ucAutoExercizeEvent16.AutoExercise = value; }
        }

        /// <summary>
        /// Occurrence values for each event, passed through to the control's EventOccurance. They
        /// start at -1 from InitializeComponent.
        /// </summary>
        public int EventOccuranceEvent1
        {
            get { return this.ucAutoExercizeEvent1.EventOccurance; }
            set { this.ucAutoExercizeEvent1.EventOccurance = value; }
        }

        public int EventOccuranceEvent2
        {
            get { return this.ucAutoExercizeEvent2.EventOccurance; }
            set { this.ucAutoExercizeEvent2.EventOccurance = value; }
        }

        public int EventOccuranceEvent3
        {
            get { return this.ucAutoExercizeEvent3.EventOccurance; }
            set { this.ucAutoExercizeEvent3.EventOccurance = value; }
        }

        public int EventOccuranceEvent4
        {
            get { return this.ucAutoExercizeEvent4.EventOccurance; }
            set { this.ucAutoExercizeEvent4.EventOccurance = value; }
        }

        public int EventOccuranceEvent5
        {
            get { return this.ucAutoExercizeEvent5.EventOccurance; }
            set { this.ucAutoExercizeEvent5.EventOccurance = value; }
        }

        public int EventOccuranceEvent6
        {
            get { return this.ucAutoExercizeEvent6.EventOccurance; }
            set { this.ucAutoExercizeEvent6.EventOccurance = value; }
        }

        public int EventOccuranceEvent7
        {
            get { return this.ucAutoExercizeEvent7.EventOccurance; }
            set { this.ucAutoExercizeEvent7.EventOccurance = value; }
        }

        public int EventOccuranceEvent8
        {
            get { return this.ucAutoExercizeEvent8.EventOccurance; }
            set { this.ucAutoExercizeEvent8.EventOccurance = value; }
        }

        /// <summary>
        /// Event 9's occurrence value comes from the second tab's first editor.
        /// </summary>
        public int EventOccuranceEvent9
        {
            get { return this.ucAutoExercizeEvent9.EventOccurance; }
            set { this.ucAutoExercizeEvent9.EventOccurance = value; }
        }

        public int EventOccuranceEvent10
        {
            get { return this.ucAutoExercizeEvent10.EventOccurance; }
            set { this.ucAutoExercizeEvent10.EventOccurance = value; }
        }

        public int EventOccuranceEvent11
        {
            get { return this.ucAutoExercizeEvent11.EventOccurance; }
            set { this.ucAutoExercizeEvent11.EventOccurance = value; }
        }

        public int EventOccuranceEvent12
        {
            get { return this.ucAutoExercizeEvent12.EventOccurance; }
            set { this.ucAutoExercizeEvent12.EventOccurance = value; }
        }

        public int EventOccuranceEvent13
        {
            get { return this.ucAutoExercizeEvent13.EventOccurance; }
            set { this.ucAutoExercizeEvent13.EventOccurance = value; }
        }

        public int EventOccuranceEvent14
        {
            get { return this.ucAutoExercizeEvent14.EventOccurance; }
            set { this.ucAutoExercizeEvent14.EventOccurance = value; }
        }

        public int EventOccuranceEvent15
        {
            get { return this.ucAutoExercizeEvent15.EventOccurance; }
            set { this.ucAutoExercizeEvent15.EventOccurance = value; }
        }

        /// <summary>
        /// The last occurrence accessor. Like all the others, it has no range check here, so any
        /// int the controller writes goes directly to the control.
        /// </summary>
        public int EventOccuranceEvent16
        {
            get { return this.ucAutoExercizeEvent16.EventOccurance; }
            set { this.ucAutoExercizeEvent16.EventOccurance = value; }
        }



        /// <summary>
        /// Day values for each event, passed through to the control's EventDay. They start at -1
        /// from InitializeComponent.
        /// </summary>
        public int EventDayEvent1
        {
            get { return this.ucAutoExercizeEvent1.EventDay; }
            set { this.ucAutoExercizeEvent1.EventDay = value; }
        }

        public int EventDayEvent2
        {
            get { return this.ucAutoExercizeEvent2.EventDay; }
            set { this.ucAutoExercizeEvent2.EventDay = value; }
        }
        
        public int EventDayEvent3
        {
            get { return this.ucAutoExercizeEvent3.EventDay; }
            set { this.ucAutoExercizeEvent3.EventDay = value; }
        }
        
        public int EventDayEvent4
        {
            get { return this.ucAutoExercizeEvent4.EventDay; }
            set { this.ucAutoExercizeEvent4.EventDay = value; }
        }
        
        public int EventDayEvent5
        {
            get { return this.ucAutoExercizeEvent5.EventDay; }
            set { this.ucAutoExercizeEvent5.EventDay = value; }
        }
        
        public int EventDayEvent6
        {
            get { return this.ucAutoExercizeEvent6.EventDay; }
            set { this.ucAutoExercizeEvent6.EventDay = value; }
        }
        
        public int EventDayEvent7
        {
            get { return this.ucAutoExercizeEvent7.EventDay; }
            set { this.ucAutoExercizeEvent7.EventDay = value; }
        }
        
        public int EventDayEvent8
        {
            get { return this.ucAutoExercizeEvent8.EventDay; }
            set { this.ucAutoExercizeEvent8.EventDay = value; }
        }

        /// <summary>
        /// Event 9's day value belongs to the first editor of tabPage1.
        /// </summary>
        public int EventDayEvent9
        {
            get { return this.ucAutoExercizeEvent9.EventDay; }
            set { this.ucAutoExercizeEvent9.EventDay = value; }
        }

        public int EventDayEvent10
        {
            get { return this.ucAutoExercizeEvent10.EventDay; }
            set { this.ucAutoExercizeEvent10.EventDay = value; }
        }

        public int EventDayEvent11
        {
            get { return this.ucAutoExercizeEvent11.EventDay; }
            set { this.ucAutoExercizeEvent11.EventDay = value; }
        }

        public int EventDayEvent12
        {
            get { return this.ucAutoExercizeEvent12.EventDay; }
            set { this.ucAutoExercizeEvent12.EventDay = value; }
        }

        public int EventDayEvent13
        {
            get { return this.ucAutoExercizeEvent13.EventDay; }
            set { this.ucAutoExercizeEvent13.EventDay = value; }
        }

        public int EventDayEvent14
        {
            get { return this.ucAutoExercizeEvent14.EventDay; }
            set { this.ucAutoExercizeEvent14.EventDay = value; }
        }

        public int EventDayEvent15
        {
            get { return this.ucAutoExercizeEvent15.EventDay; }
            set { this.ucAutoExercizeEvent15.EventDay = value; }
        }

        /// <summary>
        /// The last day accessor. The Event1 to Event16 properties of a region are independent, so
        /// setting one event's day never touches another event.
        /// </summary>
        public int EventDayEvent16
        {
            get { return this.ucAutoExercizeEvent16.EventDay; }
            set { this.ucAutoExercizeEvent16.EventDay = value; }
        }  
        #endregion


        #region StartTime
        /// <summary>
        /// Start time for each event, passed through to the control's StartTime. Unlike the
        /// selection values, InitializeComponent starts this at 0 rather than -1.
        /// </summary>
        public int StartTimeEvent1
        {
            get { return this.ucAutoExercizeEvent1.StartTime; }
            set { this.ucAutoExercizeEvent1.StartTime = value; }
        }

        public int StartTimeEvent2
        {
            get { return this.ucAutoExercizeEvent2.StartTime; }
            set { this.ucAutoExercizeEvent2.StartTime = value; }
        }

        public int StartTimeEvent3
        {
            get { return this.ucAutoExercizeEvent3.StartTime; }
            set { this.ucAutoExercizeEvent3.StartTime = value; }
        }

        public int StartTimeEvent4
        {
            get { return this.ucAutoExercizeEvent4.StartTime; }
            set { this.ucAutoExercizeEvent4.StartTime = value; }
        }

        public int StartTimeEvent5
        {
            get { return this.ucAutoExercizeEvent5.StartTime; }
            set { this.ucAutoExercizeEvent5.StartTime = value; }
        }

        public int StartTimeEvent6
        {
            get { return this.ucAutoExercizeEvent6.StartTime; }
            set { this.ucAutoExercizeEvent6.StartTime = value; }
        }

        public int StartTimeEvent7
        {
            get { return this.ucAutoExercizeEvent7.StartTime; }
            set { this.ucAutoExercizeEvent7.StartTime = value; }
        }

        public int StartTimeEvent8
        {
            get { return this.ucAutoExercizeEvent8.StartTime; }
            set { this.ucAutoExercizeEvent8.StartTime = value; }
        }

        /// <summary>
        /// Event 9's start time comes from the second page's top editor.
        /// </summary>
        public int StartTimeEvent9
        {
            get { return this.ucAutoExercizeEvent9.StartTime; }
            set { this.ucAutoExercizeEvent9.StartTime = value; }
        }

        public int StartTimeEvent10
        {
            get { return this.ucAutoExercizeEvent10.StartTime; }
            set { this.ucAutoExercizeEvent10.StartTime = value; }
        }

        public int StartTimeEvent11
        {
            get { return this.ucAutoExercizeEvent11.StartTime; }
            set { this.ucAutoExercizeEvent11.StartTime = value; }
        }

        public int StartTimeEvent12
        {
            get { return this.ucAutoExercizeEvent12.StartTime; }
            set { this.ucAutoExercizeEvent12.StartTime = value; }
        }

        public int StartTimeEvent13
        {
            get { return this.ucAutoExercizeEvent13.StartTime; }
            set { this.ucAutoExercizeEvent13.StartTime = value; }
        }

        public int StartTimeEvent14
        {
            get { return this.ucAutoExercizeEvent14.StartTime; }
            set { this.ucAutoExercizeEvent14.StartTime = value; }
        }

        public int StartTimeEvent15
        {
            get { return this.ucAutoExercizeEvent15.StartTime; }
            set { this.ucAutoExercizeEvent15.StartTime = value; }
        }

        /// <summary>
        /// The last start time accessor. The int is handed over unchanged, with no conversion or
        /// clamping in this form.
        /// </summary>
        public int StartTimeEvent16
        {
            get { return this.ucAutoExercizeEvent16.StartTime; }
            set { this.ucAutoExercizeEvent16.StartTime = value; }
        }     
        #endregion


        #region Duration
        /// <summary>
        /// Duration for each event, passed through to the control's Duration. InitializeComponent
        /// starts it at 0. That value comes before SetRangeDuration in the initializer, so it is
        /// assigned before the control receives its range array.
        /// </summary>
        public int DurationEvent1
        {
            get { return this.ucAutoExercizeEvent1.Duration; }
            set { this.ucAutoExercizeEvent1.Duration = value; }
        }

        public int DurationEvent2
        {
            get { return this.ucAutoExercizeEvent2.Duration; }
            set { this.ucAutoExercizeEvent2.Duration = value; }
        }

        public int DurationEvent3
        {
            get { return this.ucAutoExercizeEvent3.Duration; }
            set { this.ucAutoExercizeEvent3.Duration = value; }
        }

        public int DurationEvent4
        {
            get { return this.ucAutoExercizeEvent4.Duration; }
            set { this.ucAutoExercizeEvent4.Duration = value; }
        }
        
        public int DurationEvent5
        {
            get { return this.ucAutoExercizeEvent5.Duration; }
            set { this.ucAutoExercizeEvent5.Duration = value; }
        }
        
        public int DurationEvent6
        {
            get { return this.ucAutoExercizeEvent6.Duration; }
            set { this.ucAutoExercizeEvent6.Duration = value; }
        }
        
        public int DurationEvent7
        {
            get { return this.ucAutoExercizeEvent7.Duration; }
            set { this.ucAutoExercizeEvent7.Duration = value; }
        }
        
        public int DurationEvent8
        {
            get { return this.ucAutoExercizeEvent8.Duration; }
            set { this.ucAutoExercizeEvent8.Duration = value; }
        }

        /// <summary>
        /// Event 9's duration belongs to the top editor of the second tab page.
        /// </summary>
        public int DurationEvent9
        {
            get { return this.ucAutoExercizeEvent9.Duration; }
            set { this.ucAutoExercizeEvent9.Duration = value; }
        }

        public int DurationEvent10
        {
            get { return this.ucAutoExercizeEvent10.Duration; }
            set { this.ucAutoExercizeEvent10.Duration = value; }
        }

        public int DurationEvent11
        {
            get { return this.ucAutoExercizeEvent11.Duration; }
            set { this.ucAutoExercizeEvent11.Duration = value; }
        }

        public int DurationEvent12
        {
            get { return this.ucAutoExercizeEvent12.Duration; }
            set { this.ucAutoExercizeEvent12.Duration = value; }
        }

        public int DurationEvent13
        {
            get { return this.ucAutoExercizeEvent13.Duration; }
            set { this.ucAutoExercizeEvent13.Duration = value; }
        }

        public int DurationEvent14
        {
            get { return this.ucAutoExercizeEvent14.Duration; }
            set { this.ucAutoExercizeEvent14.Duration = value; }
        }

        public int DurationEvent15
        {
            get { return this.ucAutoExercizeEvent15.Duration; }
            set { this.ucAutoExercizeEvent15.Duration = value; }
        }

        /// <summary>
        /// The last duration accessor. Bounds, if any, come from the control and its
        /// SetRangeDuration array, not from this form.
        /// </summary>
        public int DurationEvent16
        {
            get { return this.ucAutoExercizeEvent16.Duration; }
            set { this.ucAutoExercizeEvent16.Duration = value; }
        }     
        #endregion


        #region LoadTransfer
        /// <summary>
        /// Load transfer value for each event, passed through to the control's LoadTransfer. It
        /// starts at -1 from InitializeComponent, like the other selection values.
        /// </summary>
        public int LoadTransferEvent1
        {
            get { return this.ucAutoExercizeEvent1.LoadTransfer; }
            set { this.ucAutoExercizeEvent1.LoadTransfer = value; }
        }

        public int LoadTransferEvent2
        {
            get { return this.ucAutoExercizeEvent2.LoadTransfer; }
            set { this.ucAutoExercizeEvent2.LoadTransfer = value; }
        }

        public int LoadTransferEvent3
        {
            get { return this.ucAutoExercizeEvent3.LoadTransfer; }
            set { this.ucAutoExercizeEvent3.LoadTransfer = value; }
        }

        public int LoadTransferEvent4
        {
            get { return this.ucAutoExercizeEvent4.LoadTransfer; }
            set { this.ucAutoExercizeEvent4.LoadTransfer = value; }
        }

        public int LoadTransferEvent5
        {
            get { return this.ucAutoExercizeEvent5.LoadTransfer; }
            set { this.ucAutoExercizeEvent5.LoadTransfer = value; }
        }

        public int LoadTransferEvent6
        {
            get { return this.ucAutoExercizeEvent6.LoadTransfer; }
            set { this.ucAutoExercizeEvent6.LoadTransfer = value; }
        }

        public int LoadTransferEvent7
        {
            get { return this.ucAutoExercizeEvent7.LoadTransfer; }
            set { this.ucAutoExercizeEvent7.LoadTransfer = value; }
        }

        public int LoadTransferEvent8
        {
            get { return this.ucAutoExercizeEvent8.LoadTransfer; }
            set { this.ucAutoExercizeEvent8.LoadTransfer = value; }
        }

        /// <summary>
        /// Event 9's load transfer value belongs to the second page's first editor.
        /// </summary>
        public int LoadTransferEvent9
        {
            get { return this.ucAutoExercizeEvent9.LoadTransfer; }
            set { this.ucAutoExercizeEvent9.LoadTransfer = value; }
        }

        public int LoadTransferEvent10
        {
            get { return this.ucAutoExercizeEvent10.LoadTransfer; }
            set { this.ucAutoExercizeEvent10.LoadTransfer = value; }
        }

        public int LoadTransferEvent11
        {
            get { return this.ucAutoExercizeEvent11.LoadTransfer; }
            set { this.ucAutoExercizeEvent11.LoadTransfer = value; }
        }

        public int LoadTransferEvent12
        {
            get { return this.ucAutoExercizeEvent12.LoadTransfer; }
            set { this.ucAutoExercizeEvent12.LoadTransfer = value; }
        }

        public int LoadTransferEvent13
        {
            get { return this.ucAutoExercizeEvent13.LoadTransfer; }
            set { this.ucAutoExercizeEvent13.LoadTransfer = value; }
        }

        public int LoadTransferEvent14
        {
            get { return this.ucAutoExercizeEvent14.LoadTransfer; }
            set { this.ucAutoExercizeEvent14.LoadTransfer = value; }
        }

        public int LoadTransferEvent15
        {
            get { return this.ucAutoExercizeEvent15.LoadTransfer; }
            set { this.ucAutoExercizeEvent15.LoadTransfer = value; }
        }

        /// <summary>
        /// The last load transfer accessor. Eight editors per page means events 1 to 8 and 9 to 16
        /// pair up by position: event n and event n + 8 share the same y offset on their pages.
        /// </summary>
        public int LoadTransferEvent16
        {
            get { return this.ucAutoExercizeEvent16.LoadTransfer; }
            set { this.ucAutoExercizeEvent16.LoadTransfer = value; }
        }     
        #endregion


        #region SetRangeDurationEvent
        /// <summary>
        /// The one array-valued setting per event, readable and writable. InitializeComponent gives
        /// every control a three-element array holding 1, 0 and 50, in that order, built with the
        /// decimal(int[]) constructor.
        /// </summary>
        public decimal[] SetRangeDurationEvent1
        {
            get
            {
                // Returns the array the control's getter returns. Whether a caller's changes to
                // that array affect the control depends on ucAutoExercize.
                return this.ucAutoExercizeEvent1.SetRangeDuration;
            }
            set
            {
                // Replaces the control's range array with the caller's array. The form adds no
                // length or order checks, so the three-element layout from InitializeComponent is
                // kept only if the caller follows it.
                this.ucAutoExercizeEvent1.SetRangeDuration = value;
            }
        }

        public decimal[] SetRangeDurationEvent2
        {
            get
            {
                return this.ucAutoExercizeEvent2.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent2.SetRangeDuration = value;
            }
        }

        public decimal[] SetRangeDurationEvent3
        {
            get
            {
                return this.ucAutoExercizeEvent3.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent3.SetRangeDuration = value;
            }
        }

        public decimal[] SetRangeDurationEvent4
        {
            get
            {
                return this.ucAutoExercizeEvent4.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent4.SetRangeDuration = value;
            }
        }

        public decimal[] SetRangeDurationEvent5
        {
            get
            {
                return this.ucAutoExercizeEvent5.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent5.SetRangeDuration = value;
            }
        }

        public decimal[] SetRangeDurationEvent6
        {
            get
            {
                return this.ucAutoExercizeEvent6.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent6.SetRangeDuration = value;
            }
        }

        public decimal[] SetRangeDurationEvent7
        {
            get
            {
                return this.ucAutoExercizeEvent7.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent7.SetRangeDuration = value;
            }
        }

        public decimal[] SetRangeDurationEvent8
        {
            get
            {
                return this.ucAutoExercizeEvent8.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent8.SetRangeDuration = value;
            }
        }

        /// <summary>
        /// Event 9's range array belongs to the top editor of the second tab.
        /// </summary>
        public decimal[] SetRangeDurationEvent9
        {
            get
            {
                return this.ucAutoExercizeEvent9.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent9.SetRangeDuration = value;
            }
        }

        public decimal[] SetRangeDurationEvent10
        {
            get
            {
                return this.ucAutoExercizeEvent10.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent10.SetRangeDuration = value;
            }
        }

        public decimal[] SetRangeDurationEvent11
        {
            get
            {
                return this.ucAutoExercizeEvent11.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent11.SetRangeDuration = value;
            }
        }

        public decimal[] SetRangeDurationEvent12
        {
            get
            {
                return this.ucAutoExercizeEvent12.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent12.SetRangeDuration = value;
            }
        }

        public decimal[] SetRangeDurationEvent13
        {
            get
            {
                return this.ucAutoExercizeEvent13.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent13.SetRangeDuration = value;
            }
        }

        public decimal[] SetRangeDurationEvent14
        {
            get
            {
                return this.ucAutoExercizeEvent14.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent14.SetRangeDuration = value;
            }
        }

        public decimal[] SetRangeDurationEvent15
        {
            get
            {
                return this.ucAutoExercizeEvent15.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent15.SetRangeDuration = value;
            }
        }

        /// <summary>
        /// The last range accessor, for the editor at the bottom of the second page. Each page is
        /// 569 pixels high, but its bottom editor ends at 1580 + 212 = 1792, which is why both
        /// pages set AutoScroll.
        /// </summary>
        public decimal[] SetRangeDurationEvent16
        {
            get
            {
                return this.ucAutoExercizeEvent16.SetRangeDuration;
            }
            set
            {
                this.ucAutoExercizeEvent16.SetRangeDuration = value;
            }
        }
        #endregion

        /// <summary>
        /// Plain read-write wrapper over the field. The constructor compares it with 1 exactly
        /// once, after the controller's Initialize, and nothing else in this form reads it.
        /// </summary>
        public int IsBatteryMonitoringEnabled
        {
            get { return this.isBatteryMonitoringEnabled; }
            // Assigning here after construction only stores the number. The sixteen editors keep
            // the EnableAutoExercise state the constructor gave them.
            set { this.isBatteryMonitoringEnabled = value; }
        }

        /// <summary>
        /// Wired to the Leave event of both the form and tcAutoExercize. The tab control hookup
        /// covers hosts where the form's own Leave is not raised. Because either source can call
        /// this handler, a SaveData subscriber may be called once for each Leave raised.
        /// </summary>
        private void AutoExercize_Leave(object sender, EventArgs e)
        {
            // Sender is the form itself, so a handler can read all sixteen events' values back
            // through the view properties when saving.
            SaveData(this, EventArgs.Empty);
        }
    }
}
