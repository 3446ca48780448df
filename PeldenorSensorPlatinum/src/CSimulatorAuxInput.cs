/*
 * Groups the settings of an auxiliary simulator input: two unsigned 16-bit values and seven
 * floats, each kept in a private field and exposed through a matching get/set property. No setter
 * checks or adjusts what it receives, so MIN may exceed MAX, and NaN or infinity are stored as
 * given. The layout matches the simulator input class field for field, with names prefixed
 * SIM_AUX_INPUT instead of SIM_INPUT.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    public class CSimulatorAuxInput
    {
        #region Fields

        /// <summary>
        /// MODE and RATE hold whole numbers from 0 to 65535 and start at zero, like every field
        /// here.
        /// </summary>
        private UInt16 _sim_aux_input_mode;
        private UInt16 _sim_aux_input_rate;
        private float _sim_aux_input_adj;
        private float _sim_aux_input_max;
        private float _sim_aux_input_min;
        /// <summary>
        /// C0 through C3 are four separate floats rather than an array, so code that walks them has
        /// to name each property in turn.
        /// </summary>
        private float _sim_aux_input_c0;
        private float _sim_aux_input_c1;
        private float _sim_aux_input_c2;
        private float _sim_aux_input_c3;

        #endregion

        #region Properties

        public UInt16 SIM_AUX_INPUT_MODE{
            get { return this._sim_aux_input_mode; }
            set { this._sim_aux_input_mode = value; }
        }

        public UInt16 SIM_AUX_INPUT_RATE{
            get { return this._sim_aux_input_rate; }
            set { this._sim_aux_input_rate = value; }
        }

        public float SIM_AUX_INPUT_ADJ{
            get { return this._sim_aux_input_adj; }
            set { this._sim_aux_input_adj = value; }
        }

        public float SIM_AUX_INPUT_MAX{
            get { return this._sim_aux_input_max; }
            set { this._sim_aux_input_max = value; }
        }

        public float SIM_AUX_INPUT_MIN{
            get {
                return this._sim_aux_input_min;
            }
            set {
                this._sim_aux_input_min = value;
            }
        }

        public float SIM_AUX_INPUT_C0{
            get {
                return this._sim_aux_input_c0;
            }
            set {
                this._sim_aux_input_c0 = value;
            }
        }

        public float SIM_AUX_INPUT_C1{
            get { return this._sim_aux_input_c1; }
            set { this._sim_aux_input_c1 = value; }
        }

        public float SIM_AUX_INPUT_C2{
            get { return this._sim_aux_input_c2; }
            set { this._sim_aux_input_c2 = value; }
        }

        public float SIM_AUX_INPUT_C3{
            get { return this._sim_aux_input_c3; }
            set { this._sim_aux_input_c3 = value; }
        }

        #endregion
    }
}
