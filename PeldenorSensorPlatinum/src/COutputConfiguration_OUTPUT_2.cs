/*
 * Holds the second output's settings in the same layout as OUTPUT_1: five UInt16 codes and six
 * floats, each read and written directly through its property. The two reading/output float pairs
 * are only stored, and nothing derives further values from them.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class COutputConfiguration_OUTPUT_2
    {
        #region Fields

        /// <summary>
        /// These fields belong to this class alone, so changing OUTPUT_2 values never alters
        /// OUTPUT_1 or OUTPUT_3.
        /// </summary>
        private UInt16 _output_2_hw_type;
        private UInt16 _output_2_mode;
        private UInt16 _output_2_on_off_action;
        /// <summary>
        /// Integer only, so a fractional setpoint cannot be represented. Casting 2.7f to UInt16
        /// yields 2 because the cast truncates.
        /// </summary>
        private UInt16 _output_2_setpoint;
        private float _output_2_pulse_length;
        /// <summary>
        /// Any float, including negative, NaN or infinite, is stored exactly as assigned.
        /// </summary>
        private float _output_2_on_off_deadband;
        private UInt16 _output_2_output_range;
        /// <summary>
        /// The four retransmission floats are paired by name: reading 1 with output 1, reading 2
        /// with output 2. No setter checks that the readings differ or are in order.
        /// </summary>
        private float _output_2_retran_reading_1;
        private float _output_2_retran_output_1;
        private float _output_2_retran_reading_2;
        private float _output_2_retran_output_2;

        #endregion

        #region Properties

        public UInt16 OUTPUT_2_HW_TYPE{
            get { return this._output_2_hw_type; }
            set { this._output_2_hw_type = value; }
        }

        public UInt16 OUTPUT_2_MODE{
            get { return this._output_2_mode; }
            set { this._output_2_mode = value; }
        }

        public UInt16 OUTPUT_2_ON_OFF_ACTION{
            get { return this._output_2_on_off_action; }
            set { this._output_2_on_off_action = value; }
        }

        public UInt16 OUTPUT_2_SETPOINT{
            get { return this._output_2_setpoint; }
            set { this._output_2_setpoint = value; }
        }

        public float OUTPUT_2_PULSE_LENGTH{
            get { return this._output_2_pulse_length; }
            set { this._output_2_pulse_length = value; }
        }

        public float OUTPUT_2_ON_OFF_DEADBAND{
            get { return this._output_2_on_off_deadband; }
            set { this._output_2_on_off_deadband = value; }
        }

        public UInt16 OUTPUT_2_OUTPUT_RANGE{
            get { return this._output_2_output_range; }
            set { this._output_2_output_range = value; }
        }

        public float OUTPUT_2_RETRAN_READING_1{
            get { return this._output_2_retran_reading_1; }
            set { this._output_2_retran_reading_1 = value; }
        }

        public float OUTPUT_2_RETRAN_OUTPUT_1{
            get { return this._output_2_retran_output_1; }
            set { this._output_2_retran_output_1 = value; }
        }

        public float OUTPUT_2_RETRAN_READING_2{
            get { return this._output_2_retran_reading_2; }
            set { this._output_2_retran_reading_2 = value; }
        }

        public float OUTPUT_2_RETRAN_OUTPUT_2{
            get { return this._output_2_retran_output_2; }
            set { this._output_2_retran_output_2 = value; }
        }

        #endregion
    }
}
