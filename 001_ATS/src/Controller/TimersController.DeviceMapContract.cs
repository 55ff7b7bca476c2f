/*
 * Moves the timer settings of the Timers form between the device map and the form's controls,
 * using one named key per setting. The constructor builds a DeviceMapModel and wraps it in a
 * DeviceMapContractClient. It then copies every setting into the view through InitComponent, and
 * only after that subscribes to the view's SaveData event. Each SaveData raise writes all eighteen
 * form values back through SetData under the same keys that were read, so the key strings in the
 * two methods must stay paired one for one.
 */
using ATS.Lib.LogicContractClient;
using ATS.Model;
using ATS.UI;

namespace ATS.Controller
{
    public class TimersController
    {
        /// <summary>
        /// View this controller reads from and writes to; set once in the constructor and used by
        /// both InitComponent and the save handler.
        /// </summary>
        Timers frmTimers;

        /// <summary>
        /// Client created around dmModel; every GetData and SetData call in this class goes through
        /// it.
        /// </summary>
        DeviceMapContractClient dmContract;
        /// <summary>
        /// Model instance handed to the contract client at construction; this class does nothing
        /// else with it.
        /// </summary>
        DeviceMapModel dmModel;

        public TimersController(Timers view)
        {
            frmTimers = view;

            // The model has to exist first, because the client is constructed with it.
            dmModel = new DeviceMapModel();
            dmContract = new DeviceMapContractClient(dmModel);
            // Runs before the SaveData subscription below, so the view already holds the device
            // values by the time any save can be handled.
            InitComponent();

            // From here on, each SaveData the view raises rewrites every setting through
            // frmTimers_SaveData.
            frmTimers.SaveData += new System.EventHandler<System.EventArgs>(frmTimers_SaveData);
        }

        /// <summary>
        /// Reads each setting's ValueTemp entry and assigns it to the matching view property,
        /// relying on the (int) cast succeeding for every value GetData returns for these keys.
        /// </summary>
        private void InitComponent()
        {
            // Key names and view property names follow no single pattern: the auto start delay
            // comes from ATS_OT_AutoStartTimeSetting and the return delay from
            // ATS_OT_BackTimeSetting. Each pairing must be matched by hand against
            // frmTimers_SaveData.
            this.frmTimers.TimerS1TransientDelayValue = (int)dmContract.GetData("ATS_OT_S1_TransitionTimeSetting", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerAutoStartDelayValue = (int)dmContract.GetData("ATS_OT_AutoStartTimeSetting", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerWarmingUpTimeValue = (int)dmContract.GetData("ATS_OT_GenEngWarmUpTimeSetting", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerS2FailDelayValue = (int)dmContract.GetData("ATS_OT_S2_FailTimeSetting", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerTransferTimeValue = (int)dmContract.GetData("ATS_OT_TransferTimeSetting", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerReturnDelayValue = (int)dmContract.GetData("ATS_OT_BackTimeSetting", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerCoolingTimeValue = (int)dmContract.GetData("ATS_OT_CoolingTimeSetting", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerS2TransientDelayValue = (int)dmContract.GetData("ATS_OT_S2_TransitionTimeSetting", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerFailToStopDelayValue = (int)dmContract.GetData("ATS_OT_FailToStopTimeSetting", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerContactorClosePulseDelayValue = (int)dmContract.GetData("ATS_OT_CloseCBTimeSetting", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerContactorTripPulseDelayValue = (int)dmContract.GetData("ATS_OT_TripCBTimeSetting", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerContactorFeedbackDelayValue = (int)dmContract.GetData("ATS_OT_CBFeedBackTimeSetting", DeviceMapModel.DataId.ValueTemp);

            // These six fill the four General panel timers, plus the neutral position and
            // contactor output wait delays that sit in the Source Control panel.
            this.frmTimers.TimerTestModeRunDurationValue = (int)dmContract.GetData("ATS_OT_TestModeRunDurationSetting", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerPowerSaveModeDelayValue = (int)dmContract.GetData("ATS_OT_PSMDelaySetting", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerScreenChangeoverTimeValue = (int)dmContract.GetData("ATS_OT_ScreenChangeOverTimeSetting", DeviceMapModel.DataId.ValueTemp);
            // Unlike the other keys, this one has no ATS_OT_ prefix; the save handler must use
            // exactly the same spelling.
            this.frmTimers.TimerSounderAlarmValue = (int)dmContract.GetData("Delay_For_Sounder_Alarm", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerNeutralPositionWaitDelayValue = (int)dmContract.GetData("ATS_OT_NeutralPosWaitTimeSetting", DeviceMapModel.DataId.ValueTemp);
            this.frmTimers.TimerContactorOutputWaitDelayValue = (int)dmContract.GetData("ATS_OT_OFCBWaitTimeSetting", DeviceMapModel.DataId.ValueTemp);
        }

        /// <summary>
        /// Writes every view value back through SetData, one call per key. Nothing is compared
        /// against the stored value, so unchanged settings are written as well.
        /// </summary>
        private void frmTimers_SaveData(object sender, System.EventArgs e)
        {
            // The view properties are already int, so these casts leave the value unchanged; calls
            // with and without them behave the same.
            dmContract.SetData("ATS_OT_S1_TransitionTimeSetting", (int)frmTimers.TimerS1TransientDelayValue);
            dmContract.SetData("ATS_OT_AutoStartTimeSetting", (int)frmTimers.TimerAutoStartDelayValue);
            dmContract.SetData("ATS_OT_GenEngWarmUpTimeSetting", (int)frmTimers.TimerWarmingUpTimeValue);
            dmContract.SetData("ATS_OT_S2_FailTimeSetting", frmTimers.TimerS2FailDelayValue);
            dmContract.SetData("ATS_OT_TransferTimeSetting", frmTimers.TimerTransferTimeValue);
            dmContract.SetData("ATS_OT_BackTimeSetting", frmTimers.TimerReturnDelayValue);
            dmContract.SetData("ATS_OT_CoolingTimeSetting", frmTimers.TimerCoolingTimeValue);
            dmContract.SetData("ATS_OT_S2_TransitionTimeSetting", (int)frmTimers.TimerS2TransientDelayValue);
            dmContract.SetData("ATS_OT_FailToStopTimeSetting", (int)frmTimers.TimerFailToStopDelayValue);
            dmContract.SetData("ATS_OT_CloseCBTimeSetting", (int)frmTimers.TimerContactorClosePulseDelayValue);
            dmContract.SetData("ATS_OT_TripCBTimeSetting", (int)frmTimers.TimerContactorTripPulseDelayValue);
            dmContract.SetData("ATS_OT_CBFeedBackTimeSetting", (int)frmTimers.TimerContactorFeedbackDelayValue);

            dmContract.SetData("ATS_OT_TestModeRunDurationSetting", (int)frmTimers.TimerTestModeRunDurationValue);
            dmContract.SetData("ATS_OT_PSMDelaySetting", (int)frmTimers.TimerPowerSaveModeDelayValue);
            dmContract.SetData("ATS_OT_ScreenChangeOverTimeSetting", (int)frmTimers.TimerScreenChangeoverTimeValue);
            dmContract.SetData("Delay_For_Sounder_Alarm", (int)frmTimers.TimerSounderAlarmValue);
            dmContract.SetData("ATS_OT_OFCBWaitTimeSetting", (int)frmTimers.TimerContactorOutputWaitDelayValue);
            
            // The neutral position wait delay is written last here, although it is read before the
            // contactor output wait delay. It is saved even when the form has disabled its
            // control.
            dmContract.SetData("ATS_OT_NeutralPosWaitTimeSetting", (int)frmTimers.TimerNeutralPositionWaitDelayValue);
        }
    }
}
