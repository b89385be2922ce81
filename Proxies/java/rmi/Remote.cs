namespace java.rmi {
	/// <summary>
	/// Marker interface that every remote proxy interface extends.
	/// </summary>
	public interface Remote {
	}
}
