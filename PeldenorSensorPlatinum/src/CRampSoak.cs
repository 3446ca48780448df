/*
 * Holds sixteen ramp/soak values as plain properties: mode and profile selection, current profile
 * and segment, segment settings, ramp and soak times, a control setpoint, remaining time and
 * state. Each property reads or writes its own field with nothing derived or checked, and all
 * start at zero.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CRampSoak
    {
        #region Fields

        private UInt16 _ramp_soak_mode;
        private UInt16 _ramp_soak_profile_select;
        /// <summary>
        /// CURRENT_PROFILE and CURRENT_SEGMENT are not checked against RAMP_SOAK_PROFILE_SELECT or
        /// SEGMENTS_PER_PROFILE, so a segment of 9 with 4 segments per profile is stored as given.
        /// </summary>
        private UInt16 _current_profile;
        private UInt16 _current_segment;
        private UInt16 _segments_per_profile;
        private UInt16 _soak_action;
        private UInt16 _soak_link;
        private UInt16 _tracking_type;
        private UInt16 _ramp_event;
        private UInt16 _soak_event;
        /// <summary>
        /// SOAK_PROCESS_VALUE and CONTROL_SETPOINT are single floats kept as given, with about
        /// seven significant digits.
        /// </summary>
        private float _soak_process_value;
        /// <summary>
        /// The times are UInt32 and range from 0 to 4294967295. This class does not fix or convert
        /// their unit.
        /// </summary>
        private UInt32 _ramp_time;
        private UInt32 _soak_time;
        private float _control_setpoint;
        /// <summary>
        /// RAMP_SOAK_REMAINING_TIME is its own field, not computed from RAMP_TIME or SOAK_TIME, so
        /// it changes only when a caller sets it.
        /// </summary>
        private UInt32 _ramp_soak_remaining_time;
        /// <summary>
        /// This class neither advances nor resets RAMP_SOAK_STATE; it holds whatever value was last
        /// assigned.
        /// </summary>
        private UInt16 _ramp_soak_state;

        #endregion

        #region Properties

        public UInt16 RAMP_SOAK_MODE{
            get { return this._ramp_soak_mode; }
            set { this._ramp_soak_mode = value; }
        }

        public UInt16 RAMP_SOAK_PROFILE_SELECT{
            get { return this._ramp_soak_profile_select; }
            set { this._ramp_soak_profile_select = value; }
        }

        public UInt16 CURRENT_PROFILE{
            get { return this._current_profile; }
            set { this._current_profile = value; }
        }

        public UInt16 CURRENT_SEGMENT{
            get { return this._current_segment; }
            set { this._current_segment = value; }
        }

        public UInt16 SEGMENTS_PER_PROFILE{
            get { return this._segments_per_profile; }
            set { this._segments_per_profile = value; }
        }

        public UInt16 SOAK_ACTION{
            get { return this._soak_action; }
            set { this._soak_action = value; }
        }

        public UInt16 SOAK_LINK{
            get { return this._soak_link; }
            set { this._soak_link = value; }
        }

        public UInt16 TRACKING_TYPE{
            get { return this._tracking_type; }
            set { this._tracking_type = value; }
        }

        public UInt16 RAMP_EVENT{
            get { return this._ramp_event; }
            set { this._ramp_event = value; }
        }

        public UInt16 SOAK_EVENT{
            get { return this._soak_event; }
            set { this._soak_event = value; }
        }

        public float SOAK_PROCESS_VALUE{
            get { return this._soak_process_value; }
            set { this._soak_process_value = value; }
        }

        public UInt32 RAMP_TIME{
            get { return this._ramp_time; }
            set { this._ramp_time = value; }
        }

        public UInt32 SOAK_TIME{
            get { return this._soak_time; }
            set { this._soak_time = value; }
        }

        public float CONTROL_SETPOINT{
            get { return this._control_setpoint; }
            set { this._control_setpoint = value; }
        }

        public UInt32 RAMP_SOAK_REMAINING_TIME{
            get { return this._ramp_soak_remaining_time; }
            set { this._ramp_soak_remaining_time = value; }
        }

        public UInt16 RAMP_SOAK_STATE{
            get { return this._ramp_soak_state; }
            set { this._ramp_soak_state = value; }
        }

        #endregion
    }
}
