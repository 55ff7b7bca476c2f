/*
 * Declares a second settings view with the same shape as the first. It has write-only string lists
 * for choice inputs, int selections and voltage thresholds, decimal frequency thresholds and
 * decimal arrays for ranges. A SaveData event lets a handler know to read the values back through
 * the properties.
 */
using System;
using System.Collections.Generic;

namespace ATS.View
{
    public interface IS2View
    {
        /// <summary>
        /// Trip and warning detection each get their own list and matching int property, so the two
        /// can be set apart for every voltage and frequency limit.
        /// </summary>
        List<string> SetUnderVoltageTripDetection { set; }

        List<string> SetUnderVoltageWarningDetection { set; }

        List<string> SetOverVoltageTripDetection { set; }

        List<string> SetOverVoltageWarningDetection { set; }

        List<string> SetUnderFrequencyTripDetection { set; }

        List<string> SetUnderFrequencyWarningDetection { set; }

        List<string> SetOverFrequencyTripDetection { set; }

        List<string> SetOverFrequencyWarningDetection { set; }

        List<string> SetS2ACSystem { set; }

        List<string> SetImmediateDropout { set; }

        List<string> SetPhaseReversalDetection { set; }

        List<string> SetPhaseReversalAction { set; }

        List<string> SetContactorFailAction { set; }

        int S2ACSystem { get; set; }

        int ImmediateDropout { get; set; }

        /// <summary>
        /// Loading voltage and frequency are plain ints with no list setter, unlike the phase
        /// reversal and contactor fields; they pair with range arrays instead.
        /// </summary>
        int LoadingVoltage { get; set; }

        int LoadingFrequency { get; set; }

        int PhaseReversalDetection { get; set; }

        int PhaseReversalAction { get; set; }

        int ContactorFailAction { get; set; }

        int UnderVoltageTripThreshold { get; set; }

        int UnderVoltageWarningThreshold { get; set; }

        int OverVoltageTripThreshold { get; set; }

        int OverVoltageWarningThreshold { get; set; }

        /// <summary>
        /// Frequency thresholds are decimal and voltage thresholds int, so only frequency values
        /// can hold fractions.
        /// </summary>
        decimal UnderFrequencyTripThreshold { get; set; }

        decimal UnderFrequencyWarningThreshold { get; set; }

        decimal OverFrequencyTripThreshold { get; set; }

        decimal OverFrequencyWarningThreshold { get; set; }

        int UnderVoltageTripDetection { get; set; }

        int UnderVoltageWarningDetection { get; set; }

        int OverVoltageTripDetection { get; set; }

        int OverVoltageWarningDetection { get; set; }

        int UnderFrequencyTripDetection { get; set; }

        int UnderFrequencyWarningDetection { get; set; }

        int OverFrequencyTripDetection { get; set; }

        int OverFrequencyWarningDetection { get; set; }

        decimal[] SetRangeLoadingVoltage { get; set; }

        decimal[] SetRangeLoadingFrequency { get; set; }

        decimal[] SetRangeUnderVoltageTripThreshold { get; set; }

        decimal[] SetRangeUnderVoltageWarningThreshold { get; set; }

        decimal[] SetRangeOverVoltageTripThreshold { get; set; }

        decimal[] SetRangeOverVoltageWarningThreshold { get; set; }

        decimal[] SetRangeUnderFrequencyTripThreshold { get; set; }

        decimal[] SetRangeUnderFrequencyWarningThreshold { get; set; }

        decimal[] SetRangeOverFrequencyTripThreshold { get; set; }

        decimal[] SetRangeOverFrequencyWarningThreshold { get; set; }

        /// <summary>
        /// EventArgs holds no data, so handlers must read the saved values from the view's
        /// properties.
        /// </summary>
        event EventHandler<EventArgs> SaveData;
    }
}
