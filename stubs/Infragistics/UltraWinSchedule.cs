// Stand-in for Infragistics.Win.UltraWinSchedule: the calendar combo, on a
// System.Windows.Forms.DateTimePicker (Value is the picked date), and the month view, on a
// MonthCalendar. Border, button and display settings style only.
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule.CalendarCombo
{
    public class DateButton
    {
    }
}

namespace Infragistics.Win.UltraWinSchedule
{
    public enum WeekendDisplayStyleEnum { Full, Compressed }

    public class UltraCalendarCombo : DateTimePicker, ISupportInitialize
    {
        public UltraCalendarCombo()
        {
            Format = DateTimePickerFormat.Short;
        }

        public UIElementBorderStyle BorderStyle { get; set; }
        public UIElementButtonStyle ButtonStyle { get; set; }
        public Collection<CalendarCombo.DateButton> DateButtons { get; } = new Collection<CalendarCombo.DateButton>();
        public int NonAutoSizeHeight { get; set; }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }

    public class UltraMonthViewSingle : MonthCalendar, ISupportInitialize
    {
        public bool ScrollbarVisible { get; set; }
        public DefaultableBoolean ShowClickToAddIndicator { get; set; }
        public WeekendDisplayStyleEnum WeekendDisplayStyle { get; set; }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }

    /// <summary>Declared by the program only.</summary>
    public class UltraCalendarInfo : Component
    {
    }

    /// <summary>Declared by the program only.</summary>
    public class UltraCalendarLook : Component
    {
    }
}
