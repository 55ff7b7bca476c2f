/*
 * Defines the contract for a settings view. Write-only string lists fill its choice inputs, int
 * and decimal properties carry the chosen and entered values, and decimal arrays carry per-field
 * ranges. A SaveData event tells the subscriber to read those values back.
 */
using System;
using System.Collections.Generic;

namespace ATS.View
{
    public interface IS1View
    {
        /// <summary>
        /// Write-only: the view can be handed these strings, but nothing can read them back through
        /// this interface.
        /// </summary>
        List<string> SetS1ACSystem { set; }

        List<string> SetImmediateDropout { set; }

        List<string> SetPhaseReversalDetection { set; }

        List<string> SetPartialHealthyMonitoring { set; }

        List<string> SetUnderVoltageDetection { set; }

        List<string> SetOverVoltageDetection { set; }

        List<string> SetUnderFrequencyDetection { set; }

        List<string> SetOverFrequencyDetection { set; }

        int S1ACSystem { get; set; }

        int ImmediateDropout { get; set; }

        int PhaseReversalDetection { get; set; }

        int PartialHealthyMonitoring { get; set; }

        int UnderVoltageDetection { get; set; }

        int UnderVoltageTrip { get; set; }

        int UnderVoltageReturn { get; set; }

        int OverVoltageDetection { get; set; }

        int OverVoltageTrip { get; set; }

        int OverVoltageReturn { get; set; }

        int UnderFrequencyDetection { get; set; }

        /// <summary>
        /// Frequency values are decimal while the voltage values above are int, so only the
        /// frequency fields can carry fractions.
        /// </summary>
        decimal UnderFrequencyTrip { get; set; }

        decimal UnderFrequencyReturn { get; set; }

        int OverFrequencyDetection { get; set; }

        decimal OverFrequencyTrip { get; set; }

        decimal OverFrequencyReturn { get; set; }

        /// <summary>
        /// Range arrays have getters and setters; this interface fixes no length or element order
        /// for them.
        /// </summary>
        decimal[] SetRangeUnderVoltageTrip { get; set; }

        decimal[] SetRangeUnderVoltageReturn { get; set; }

        decimal[] SetRangeOverVoltageTrip { get; set; }

        decimal[] SetRangeOverVoltageReturn { get; set; }

        decimal[] SetRangeUnderFrequencyTrip { get; set; }

        decimal[] SetRangeUnderFrequencyReturn { get; set; }

        decimal[] SetRangeOverFrequencyTrip { get; set; }

        decimal[] SetRangeOverFrequencyReturn { get; set; }

        int IsBatteryMonitoringEnabled { get; set; }

        event EventHandler<EventArgs> SaveData;
    }
}
