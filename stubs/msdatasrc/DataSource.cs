// Stand-in for msdatasrc.DataSource, the data-source interface of Microsoft's data source type
// library (msdatsrc.tlb), which no registry here serves. The chart control's DataSource property
// is typed by it; nothing calls a member of it, so it is the interface alone.
namespace msdatasrc
{
    public interface DataSource { }
}
