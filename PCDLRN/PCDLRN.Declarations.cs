namespace PCDLRN
{
    /// <summary>
    /// The interfaces and enums that the declarations beside this file name and do not hold.
    /// Nothing calls their members, so they declare none. Their GUIDs are not known here, so they
    /// are not marked ComImport. Where the files hold the interface that a name stands for, the
    /// name derives from it.
    /// </summary>
    public interface Application
    {
    }

    public interface Command
    {
    }

    public interface Section
    {
    }

    public interface Target
    {
    }

    public interface tool
    {
    }

    public interface Variable : IVariable
    {
    }

    public interface VariableArray
    {
    }

    public interface ReportTemplate : IReportTemplate
    {
    }

    public interface Tip : ITip
    {
    }

    public interface ILabelControls
    {
    }

    public interface LabelControls : ILabelControls
    {
    }

    public interface ILabelTemplate
    {
    }

    public interface LabelTemplate : ILabelTemplate
    {
    }

    public interface ILabelTemplates
    {
    }

    public interface LabelTemplates : ILabelTemplates
    {
    }

    public interface IMachine
    {
    }

    public interface Machine : IMachine
    {
    }

    public interface IMachineEvents_Event
    {
    }

    public interface IMachines
    {
    }

    public interface Machines : IMachines
    {
    }

    public interface IMasterSlaveDialog
    {
    }

    public interface MasterSlaveDlg : IMasterSlaveDialog
    {
    }

    public enum ENUM_FIELD_TYPES
    {
    }

    public enum ENUM_REPORT_TEMPLATE_OBJECTS
    {
    }
}
