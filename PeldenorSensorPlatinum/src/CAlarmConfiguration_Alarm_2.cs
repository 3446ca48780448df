/*
 * Holds the settings of a second alarm in the same shape as CAlarmConfiguration_Alarm_1: eight
 * UInt16 codes and seven floats, each behind a property whose getter and setter go straight to the
 * field. No property validates, converts or reacts to what it receives. All values start at 0.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CAlarmConfiguration_Alarm_2
    {
        #region Fields

        /// <summary>
        /// This field is distinct from ALARM_STATE in CAlarmConfiguration_Alarm_1. Updating one
        /// object does not update the other, so a caller that needs both in step must set both.
        /// </summary>
        private UInt16 _alarm_state;
        /// <summary>
        /// Any UInt16 from 0 to 65535 is stored as given, and no setter restricts the code values.
        /// </summary>
        private UInt16 _alarm_2_type;
        private UInt16 _alarm_2_mode;
        private UInt16 _alarm_2_display_color;
        private UInt16 _alarm_2_high_high_mode;
        private UInt16 _alarm_2_latch_type;
        private UInt16 _alarm_2_contact_closure_type;
        private UInt16 _alarm_2_power_on_state;
        /// <summary>
        /// The absolute and deviation pairs are independent fields. No member checks that a low
        /// limit lies below its high limit, or relates one pair to the other.
        /// </summary>
        private float _absolute_alarm_2_low;
        private float _absolute_alarm_2_high;
        private float _deviation_alarm_2_low;
        private float _deviation_alarm_2_high;
        /// <summary>
        /// Floats keep about seven significant digits, so very large or very fine offsets come back
        /// rounded to the nearest representable value.
        /// </summary>
        private float _alarm_2_high_high_offset;
        /// <summary>
        /// The on and off delays are stored unchecked, so negative, NaN or infinite values pass
        /// through unchanged.
        /// </summary>
        private float _alarm_2_on_delay;
        private float _alarm_2_off_delay;

        #endregion

        #region Properties

        public UInt16 ALARM_STATE{
            get { return this._alarm_state; }
            set { this._alarm_state = value; }
        }

        public UInt16 ALARM_2_TYPE{
            get { return this._alarm_2_type; }
            set { this._alarm_2_type = value; }
        }

        public UInt16 ALARM_2_MODE{
            get { return this._alarm_2_mode; }
            set { this._alarm_2_mode = value; }
        }

        public UInt16 ALARM_2_DISPLAY_COLOR{
            get { return this._alarm_2_display_color; }
            set { this._alarm_2_display_color = value; }
        }

        public UInt16 ALARM_2_HIGH_HIGH_MODE{
            get { return this._alarm_2_high_high_mode; }
            set { this._alarm_2_high_high_mode = value; }
        }

        public UInt16 ALARM_2_LATCH_TYPE{
            get { return this._alarm_2_latch_type; }
            set { this._alarm_2_latch_type = value; }
        }

        public UInt16 ALARM_2_CONTACT_CLOSURE_TYPE{
            get { return this._alarm_2_contact_closure_type; }
            set { this._alarm_2_contact_closure_type = value; }
        }

        public UInt16 ALARM_2_POWER_ON_STATE{
            get { return this._alarm_2_power_on_state; }
            set { this._alarm_2_power_on_state = value; }
        }

        public float ABSOLUTE_ALARM_2_LOW{
            get { return this._absolute_alarm_2_low; }
            set { this._absolute_alarm_2_low = value; }
        }

        public float ABSOLUTE_ALARM_2_HIGH{
            get { return this._absolute_alarm_2_high; }
            set { this._absolute_alarm_2_high = value; }
        }

        public float DEVIATION_ALARM_2_LOW{
            get { return this._deviation_alarm_2_low; }
            set { this._deviation_alarm_2_low = value; }
        }

        public float DEVIATION_ALARM_2_HIGH{
            get { return this._deviation_alarm_2_high; }
            set { this._deviation_alarm_2_high = value; }
        }

        public float ALARM_2_HIGH_HIGH_OFFSET{
            get { return this._alarm_2_high_high_offset; }
            set { this._alarm_2_high_high_offset = value; }
        }

        public float ALARM_2_ON_DELAY{
            get { return this._alarm_2_on_delay; }
            set { this._alarm_2_on_delay = value; }
        }

        public float ALARM_2_OFF_DELAY{
            get { return this._alarm_2_off_delay; }
            set { this._alarm_2_off_delay = value; }
        }

        #endregion
    }
}
