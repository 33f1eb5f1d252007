// Stand-in for the TMScript type library of the practice program. 004_DalraRo names these types
// only as parameter and return types of its COM calls and calls no member on them, so they are
// declared here as empty interfaces.
namespace TMScript
{
    public interface TMObject { }

    public interface TMMoney { }

    public interface PropertyVector { }

    public interface PropertySet { }

    public interface Wartung { }
}
