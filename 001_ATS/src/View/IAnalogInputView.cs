/*
 * Declares the contract between the analog input F screen and its controller. List setters fill
 * the choice controls, and int properties carry chosen entries and numeric settings in both
 * directions. One string carries the input name, and decimal array properties exchange the limits
 * of each numeric value. The view reports through SaveData, and LoadSourceAgain is the only flag
 * the two sides share.
 */
using System;
using System.Collections.Generic;

namespace ATS.View
{
    /// <summary>
    /// View for analog input F: its type (digital input F or shelter temperature), the digital
    /// input settings, the shelter temperature settings with the 10-point resistance table, and
    /// the ranges of each value.
    /// </summary>
    public interface IAnalogInputView
    {
        /// <summary>
        /// Raised by the view; the S1 and S2 screens raise their own SaveData on Leave with the
        /// form as sender.
        /// </summary>
        event EventHandler<EventArgs> SaveData;

        /// <summary>
        /// The lists are write-only, so the view never hands its choice texts back, only the
        /// matching int such as DigitalInputFSource.
        /// </summary>
        List<string> SetInputFTypeSelection { set; }
        List<string> SetDigitalInputFSource { set; }
        List<string> SetDigitalInputFPolarity { set; }
        List<string> SetDigitalInputFAction { set; }
        List<string> SetDigitalInputFActivation { set; }
        List<string> SetCircuitFaultAction { set; }
        int InputTypeSelection { get; set; }
        int DigitalInputFSource { get; set; }
        /// <summary>
        /// The only free-text setting; every other value crosses as an int, a list or a range.
        /// </summary>
        string DigitalInputFName { get; set; }
        int DigitalInputFPolarity { get; set; }
        int DigitalInputFAction { get; set; }
        int DigitalInputFActivation { get; set; }
        int DigitalInputFActivationDelay { get; set; }
        int HighTemperatureThreshold { get; set; }
        int HighTemperatureReturnThreshold { get; set; }
        int ShelterTemperatureMonitoringDelay { get; set; }
        int S2RunDuration { get; set; }
        int CircuitFaultAction { get; set; }
        /// <summary>
        /// The ten resistance points and ten temperature points are separate properties rather than
        /// arrays, so each point has its own range member below and is bound individually.
        /// </summary>
        int ResistancePoint1 { get; set; }
        int ResistancePoint2 { get; set; }
        int ResistancePoint3 { get; set; }
        int ResistancePoint4 { get; set; }
        int ResistancePoint5 { get; set; }
        int ResistancePoint6 { get; set; }
        int ResistancePoint7 { get; set; }
        int ResistancePoint8 { get; set; }
        int ResistancePoint9 { get; set; }
        int ResistancePoint10 { get; set; }
        int TemperaturePoint1 { get; set; }
        int TemperaturePoint2 { get; set; }
        int TemperaturePoint3 { get; set; }
        int TemperaturePoint4 { get; set; }
        int TemperaturePoint5 { get; set; }
        int TemperaturePoint6 { get; set; }
        int TemperaturePoint7 { get; set; }
        int TemperaturePoint8 { get; set; }
        int TemperaturePoint9 { get; set; }
        int TemperaturePoint10 { get; set; }
        /// <summary>
        /// Named with Set but readable too, so a caller can read back the limits a view currently
        /// enforces.
        /// </summary>
        decimal[] SetRangeFActivationDelay { get; set; }
        decimal[] SetRangeHighTemperatureThreshold { get; set; }
        decimal[] SetRangeHighTemperatureReturnThreshold { get; set; }
        decimal[] SetRangeShelterTemperatureMonitoringDelay { get; set; }
        decimal[] SetRangeS2RunDuration { get; set; }
        decimal[] SetRangeResistancePoint1 { get; set; }
        decimal[] SetRangeResistancePoint2 { get; set; }
        decimal[] SetRangeResistancePoint3 { get; set; }
        decimal[] SetRangeResistancePoint4 { get; set; }
        decimal[] SetRangeResistancePoint5 { get; set; }
        decimal[] SetRangeResistancePoint6 { get; set; }
        decimal[] SetRangeResistancePoint7 { get; set; }
        decimal[] SetRangeResistancePoint8 { get; set; }
        decimal[] SetRangeResistancePoint9 { get; set; }
        decimal[] SetRangeResistancePoint10 { get; set; }
        decimal[] SetRangeTemperaturePoint1 { get; set; }
        decimal[] SetRangeTemperaturePoint2 { get; set; }
        decimal[] SetRangeTemperaturePoint3 { get; set; }
        decimal[] SetRangeTemperaturePoint4 { get; set; }
        decimal[] SetRangeTemperaturePoint5 { get; set; }
        decimal[] SetRangeTemperaturePoint6 { get; set; }
        decimal[] SetRangeTemperaturePoint7 { get; set; }
        decimal[] SetRangeTemperaturePoint8 { get; set; }
        decimal[] SetRangeTemperaturePoint9 { get; set; }
        decimal[] SetRangeTemperaturePoint10 { get; set; }
        /// <summary>
        /// The one bool member, with both get and set, so either side can read or change it.
        /// </summary>
        bool LoadSourceAgain { get; set; }
    }
}
